' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridGroupSummaryItem (a summary per group; kept, computed over all rows).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn, displayFormat As String, tag As Object)
            Me.New(summaryType, fieldName, showInGroupColumnFooter, displayFormat)
            Me.Tag = tag
        End Sub

        Public Property ShowInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn
    End Class
End Namespace
