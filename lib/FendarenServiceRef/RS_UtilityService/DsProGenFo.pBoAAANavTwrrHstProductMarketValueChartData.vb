' Stand-in for the pBoAAANavTwrrHstProductMarketValueChartData table of the typed dataset DsProGenFo (RS_UtilityService service reference).
Namespace RS_UtilityService
    Partial Public Class DsProGenFo

        Public Class pBoAAANavTwrrHstProductMarketValueChartDataDataTable
            Inherits FendarenDataTable(Of pBoAAANavTwrrHstProductMarketValueChartDataRow)

            Public Sub New()
                ' Only the table name is passed, with none of the column name and type pairs that
                ' the overview table's constructor passes.
                MyBase.New("pBoAAANavTwrrHstProductMarketValueChartData")
            End Sub

            Public Function NewpBoAAANavTwrrHstProductMarketValueChartDataRow() As pBoAAANavTwrrHstProductMarketValueChartDataRow
                ' The cast fails with InvalidCastException unless NewRow returns this row type.
                Return CType(NewRow(), pBoAAANavTwrrHstProductMarketValueChartDataRow)
            End Function
        End Class

        Public Class pBoAAANavTwrrHstProductMarketValueChartDataRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built through a DataRowBuilder, so Friend limits creation to this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
