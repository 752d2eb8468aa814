' Stand-in for the BoAAASettlementTrn table of the typed dataset DsProGenBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Defines the settlement table that GetSettlement4Reversal returns; its row class has no
        ''' typed properties, so every column is read by name.
        ''' </summary>
        Public Class BoAAASettlementTrnDataTable
            Inherits FendarenDataTable(Of BoAAASettlementTrnRow)

            Public Sub New()
                ' The amount columns FXGainsAmt and SettleAmt are Double, and the two date
                ' columns, AccDate and RevDate, are DateTime.
                MyBase.New("BoAAASettlementTrn", "AccDate", GetType(DateTime), "FXGainsAmt", GetType(Double), "qCurrencyCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qSettleID", GetType(String), "Remarks", GetType(String), "RevDate", GetType(DateTime), "SettleAmt", GetType(Double), "SettleBankAcc", GetType(String))
            End Sub

            Public Function NewBoAAASettlementTrnRow() As BoAAASettlementTrnRow
                Return CType(NewRow(), BoAAASettlementTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' This row class declares no properties of its own, so values are available only through
        ''' the row's string indexer.
        ''' </summary>
        Public Class BoAAASettlementTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
