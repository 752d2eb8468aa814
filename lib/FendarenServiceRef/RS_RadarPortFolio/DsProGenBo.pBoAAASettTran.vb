' Stand-in for the pBoAAASettTran table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pBoAAASettTranDataTable
            Inherits FendarenDataTable(Of pBoAAASettTranRow)

            Public Sub New()
                ' Eighteen columns: DateTime dates, three Decimal amounts (SCNetProceed,
                ' SettleAmt, UnitFaceValue) and String codes. This table also has qStockCode,
                ' which BoAAAPositionTrn lacks. Every column it shares with BoAAAPositionTrn has
                ' the same type there, so those values copy across without conversion.
                MyBase.New("pBoAAASettTran", "AccDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "RevDate", GetType(DateTime), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "SettleAmt", GetType(Decimal), "SettleBankAcc", GetType(String), "SettleDate", GetType(DateTime), "TradeDate", GetType(DateTime), "UnitFaceValue", GetType(Decimal), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String), "qSettleID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpBoAAASettTranRow() As pBoAAASettTranRow
                Return CType(NewRow(), pBoAAASettTranRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so each of the eighteen columns is read by name.
        ''' </summary>
        Public Class pBoAAASettTranRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
