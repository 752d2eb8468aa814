' Stand-in for the BoAAAPositionMstHst_Overview table of the typed dataset DsProGenFo (RS_UtilityService service reference).
Namespace RS_UtilityService
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Typed table whose row type is fixed by the generic argument passed to FendarenDataTable.
        ''' </summary>
        Public Class BoAAAPositionMstHst_OverviewDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHst_OverviewRow)

            Public Sub New()
                ' The table name is followed by alternating column name and type arguments: ten
                ' pairs, four String then six Decimal, so adding a column means adding both name
                ' and type in place.
                MyBase.New("BoAAAPositionMstHst_Overview", "qFundCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "StockName", GetType(String), "UnitFaceValue", GetType(Decimal), "MarketValueFC", GetType(Decimal), "MarketValuePerc", GetType(Decimal), "UnrealisedGainsStock", GetType(Decimal), "UnrealisedGainsStockPerc", GetType(Decimal), "AvgCost", GetType(Decimal))
            End Sub

            Public Function NewBoAAAPositionMstHst_OverviewRow() As BoAAAPositionMstHst_OverviewRow
                ' CType throws InvalidCastException if NewRow returns any row type other than this
                ' one.
                Return CType(NewRow(), BoAAAPositionMstHst_OverviewRow)
            End Function
        End Class

        Public Class BoAAAPositionMstHst_OverviewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, so rows come from the table's NewRow
            ''' rather than from callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
