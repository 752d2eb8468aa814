' Stand-in for the sp_CheckPendingSettlement table of the typed dataset DsProGenBo (RS_SDFSODEOD service reference).
Namespace RS_SDFSODEOD
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Sixteen columns with no key and no typed properties, so names must be used exactly as
        ''' this constructor spells them.
        ''' </summary>
        Public Class sp_CheckPendingSettlementDataTable
            Inherits FendarenDataTable(Of sp_CheckPendingSettlementRow)

            Public Sub New()
                ' CostFC and CostSC are String, while SCGrossProceed, SCNetProceed, TranPrice and
                ' UnitFaceValue are Decimal, so only the latter read back as numbers. PayDate and
                ' TradeDate are DateTime.
                MyBase.New("sp_CheckPendingSettlement", "CostFC", GetType(String), "CostSC", GetType(String), "PayDate", GetType(DateTime), "Remarks", GetType(String), "SCGrossProceed", GetType(Decimal), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function Newsp_CheckPendingSettlementRow() As sp_CheckPendingSettlementRow
                Return CType(NewRow(), sp_CheckPendingSettlementRow)
            End Function
        End Class

        Public Class sp_CheckPendingSettlementRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
