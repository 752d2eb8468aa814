' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridColumnSummaryItem (a column's footer summary).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType)
            Me.SummaryType = summaryType
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String, tag As Object)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.Tag = tag
        End Sub

        Public Sub New(summaryType As SummaryItemType, mode As SummaryMode, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.Mode = mode
        End Sub

        Public Sub New(summaryType As SummaryItemType, mode As SummaryMode, fieldName As String, displayFormat As String, tag As Object)
            Me.New(summaryType, mode, fieldName, displayFormat)
            Me.Tag = tag
        End Sub
    End Class
End Namespace
