' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn, rowHandle As Integer, listSourceRowIndex As Integer, value As Object, displayText As String)
            Me.Column = column
            Me.RowHandle = rowHandle
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Value = value
            Me.DisplayText = displayText
        End Sub

        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property RowHandle As Integer
        Public Property ListSourceRowIndex As Integer
        Public Property Value As Object
        Public Property DisplayText As String
    End Class
End Namespace
