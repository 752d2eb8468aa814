' Stand-in for the spGenIRSCashFlow table of the typed dataset DsProDevBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProDevBo

        Public Class spGenIRSCashFlowDataTable
            Inherits FendarenDataTable(Of spGenIRSCashFlowRow)

            Public Sub New()
                ' Sixteen name/type pairs follow the table name. The four rates and UFV are
                ' Decimal, CashFlowDate is DateTime, and CashFlow, SwapCashFlow and
                ' SecondPrincipal are String.
                MyBase.New("spGenIRSCashFlow", "CRSCoRate", GetType(Decimal), "CRSSwapRate", GetType(Decimal), "CashFlow", GetType(String), "CashFlowDate", GetType(DateTime), "CashFlowNo", GetType(String), "Currency", GetType(String), "DerType", GetType(String), "IRSFixedRate", GetType(Decimal), "IRSFloatRate", GetType(Decimal), "SecondPrincipal", GetType(String), "SwapCashFlow", GetType(String), "SwapCurrency", GetType(String), "UFV", GetType(Decimal), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewspGenIRSCashFlowRow() As spGenIRSCashFlowRow
                Return CType(NewRow(), spGenIRSCashFlowRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no typed properties, so every one of the sixteen columns is reached by
        ''' name through the row indexer.
        ''' </summary>
        Public Class spGenIRSCashFlowRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
