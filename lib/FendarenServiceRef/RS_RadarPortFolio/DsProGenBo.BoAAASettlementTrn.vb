' Stand-in for the BoAAASettlementTrn table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class BoAAASettlementTrnDataTable
            Inherits FendarenDataTable(Of BoAAASettlementTrnRow)

            Public Sub New()
                ' Eleven columns: AccDate, KeyInDate and SettleDate are DateTime, and all the
                ' others, including qSettleID and VoucherNo, are String. The row has no typed
                ' properties, so each column is read by name through the row's indexer.
                MyBase.New("BoAAASettlementTrn", "AccDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PaymentRef", GetType(String), "SettleBankAcc", GetType(String), "SettleDate", GetType(DateTime), "VoucherNo", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String), "qFundCode", GetType(String), "qSettleID", GetType(String))
            End Sub

            Public Function NewBoAAASettlementTrnRow() As BoAAASettlementTrnRow
                ' CType throws InvalidCastException if NewRow yields a row of another type.
                Return CType(NewRow(), BoAAASettlementTrnRow)
            End Function
        End Class

        Public Class BoAAASettlementTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend construction with a DataRowBuilder means rows are obtained from
            ''' NewBoAAASettlementTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
