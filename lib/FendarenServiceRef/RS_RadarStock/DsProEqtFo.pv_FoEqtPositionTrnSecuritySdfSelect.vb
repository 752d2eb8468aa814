' Stand-in for the pv_FoEqtPositionTrnSecuritySdfSelect table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for rows of pv_FoEqtPositionTrnSecuritySdfSelectRow, returned by five
        ''' parameterless list operations of the service.
        ''' </summary>
        Public Class pv_FoEqtPositionTrnSecuritySdfSelectDataTable
            Inherits FendarenDataTable(Of pv_FoEqtPositionTrnSecuritySdfSelectRow)

            Public Sub New()
                ' The base constructor gets the table name, then alternating name and Type
                ' arguments: StockName and qStockCode, both String.
                MyBase.New("pv_FoEqtPositionTrnSecuritySdfSelect", "StockName", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' NewRow gives a detached row that is not in Rows until added; the cast throws
            ''' InvalidCastException if the base builds any other row type.
            ''' </summary>
            Public Function Newpv_FoEqtPositionTrnSecuritySdfSelectRow() As pv_FoEqtPositionTrnSecuritySdfSelectRow
                Return CType(NewRow(), pv_FoEqtPositionTrnSecuritySdfSelectRow)
            End Function
        End Class

        Public Class pv_FoEqtPositionTrnSecuritySdfSelectRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder has no public constructor, so these rows come only from the table's
            ''' row factory.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
