' Stand-in for the sp_FoEqtHoldingMst_BrokerView table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table that GetBrokerViewByStockCode returns, and the only type that operation
        ''' yields.
        ''' </summary>
        Public Class sp_FoEqtHoldingMst_BrokerViewDataTable
            Inherits FendarenDataTable(Of sp_FoEqtHoldingMst_BrokerViewRow)

            Public Sub New()
                ' Eleven name/Type pairs follow the table name; Unit is the single Decimal column,
                ' and the other ten are String, so fund, stock, broker and account codes all
                ' arrive as text.
                MyBase.New("sp_FoEqtHoldingMst_BrokerView", "CPName", GetType(String), "FundName", GetType(String), "StockName", GetType(String), "Unit", GetType(Decimal), "qAssetAccType", GetType(String), "qAssetAccTypeDesc", GetType(String), "qCDSAcc", GetType(String), "qCPCode", GetType(String), "qCompanyID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow leaves the row detached; add it to Rows before it counts as table content,
            ''' and expect InvalidCastException if the base produces a different row class.
            ''' </summary>
            Public Function Newsp_FoEqtHoldingMst_BrokerViewRow() As sp_FoEqtHoldingMst_BrokerViewRow
                Return CType(NewRow(), sp_FoEqtHoldingMst_BrokerViewRow)
            End Function
        End Class

        Public Class sp_FoEqtHoldingMst_BrokerViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built only through DataRowBuilder, which user code cannot construct.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
