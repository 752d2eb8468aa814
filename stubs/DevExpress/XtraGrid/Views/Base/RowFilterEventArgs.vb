' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.RowFilterEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowFilterEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(listSourceRow As Integer)
            Me.ListSourceRow = listSourceRow
        End Sub

        Public Property ListSourceRow As Integer
        Public Property Visible As Boolean = True
        Public Property Handled As Boolean
    End Class
End Namespace
