' Stand-in for the pGetCurHedgeOthAssetMstList table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table returned by GetCurHedgeOthMstDrill.
        ''' </summary>
        Public Class pGetCurHedgeOthAssetMstListDataTable
            Inherits FendarenDataTable(Of pGetCurHedgeOthAssetMstListRow)

            Public Sub New()
                ' Ten column pairs. They share ExchgRate, MVFC, MVSC, PriceCurr, UnitFaceValue,
                ' qMasterID and qStockCode with the FWD master list, but have stock and product
                ' columns in place of its dates and currencies.
                MyBase.New("pGetCurHedgeOthAssetMstList", "ExchgRate", GetType(Decimal), "MVFC", GetType(Decimal), "MVSC", GetType(Decimal), "PriceCurr", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "UnitFaceValue", GetType(Decimal), "qMasterID", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpGetCurHedgeOthAssetMstListRow() As pGetCurHedgeOthAssetMstListRow
                Return CType(NewRow(), pGetCurHedgeOthAssetMstListRow)
            End Function
        End Class

        Public Class pGetCurHedgeOthAssetMstListRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' No typed properties are defined, so columns are reached through the row indexer by
            ''' name. Rows come from NewpGetCurHedgeOthAssetMstListRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
