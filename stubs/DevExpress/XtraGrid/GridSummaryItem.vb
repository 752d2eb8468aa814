' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.GridSummaryItem (a summary computed over the view's rows).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid
    Public Class GridSummaryItem
        Friend m_Column As DevExpress.XtraGrid.Columns.GridColumn
        Friend m_View As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property Mode As SummaryMode = SummaryMode.Mixed
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        Public Sub SetSummary(summaryType As SummaryItemType, displayFormat As String)
            Me.SummaryType = summaryType
            Me.DisplayFormat = displayFormat
        End Sub

        ''' The field the item sums: its own FieldName, else its column's.
        Friend ReadOnly Property SummaryFieldName As String
            Get
                If FieldName <> "" Then Return FieldName
                If m_Column IsNot Nothing Then Return m_Column.FieldName
                Return ""
            End Get
        End Property

        Friend ReadOnly Property OwnerView As DevExpress.XtraGrid.Views.Base.ColumnView
            Get
                If m_Column IsNot Nothing AndAlso m_Column.View IsNot Nothing Then Return m_Column.View
                Return m_View
            End Get
        End Property

        Public ReadOnly Property SummaryValue As Object
            Get
                If OwnerView Is Nothing Then Return Nothing
                Return OwnerView.CalcSummary(Me)
            End Get
        End Property

        Public ReadOnly Property SummaryText As String
            Get
                Return GetDisplayText(SummaryValue)
            End Get
        End Property

        Public Function GetDisplayText(value As Object) As String
            If SummaryType = SummaryItemType.None Then Return ""
            If value Is Nothing OrElse IsDBNull(value) Then value = ""
            Dim f As String = DisplayFormat
            If String.IsNullOrEmpty(f) Then f = If(SummaryType = SummaryItemType.Count, "{0}", "{0:#,##0.##}")
            If Not f.Contains("{") Then f = "{0:" & f & "}"
            Try
                Return String.Format(f, value)
            Catch ex As FormatException
                Return value.ToString()
            End Try
        End Function
    End Class
End Namespace
