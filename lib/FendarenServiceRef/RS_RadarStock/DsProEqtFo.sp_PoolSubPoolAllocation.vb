' Stand-in for the sp_PoolSubPoolAllocation table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table returned by GetSubPoolFundAllocationView for a stock and BuySell pair.
        ''' </summary>
        Public Class sp_PoolSubPoolAllocationDataTable
            Inherits FendarenDataTable(Of sp_PoolSubPoolAllocationRow)

            Public Sub New()
                ' Allocation and CashAvailable are Double, not Decimal, while FundCount,
                ' FundGrpName, TotalWithdrawal and qFundGrpCode are String, so count and
                ' withdrawal figures need converting before arithmetic.
                MyBase.New("sp_PoolSubPoolAllocation", "Allocation", GetType(Double), "CashAvailable", GetType(Double), "FundCount", GetType(String), "FundGrpName", GetType(String), "TotalWithdrawal", GetType(String), "qFundGrpCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row; it joins the table only through Rows.Add.
            ''' </summary>
            Public Function Newsp_PoolSubPoolAllocationRow() As sp_PoolSubPoolAllocationRow
                Return CType(NewRow(), sp_PoolSubPoolAllocationRow)
            End Function
        End Class

        Public Class sp_PoolSubPoolAllocationRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Construction goes only through DataRowBuilder, available to the table's row factory.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
