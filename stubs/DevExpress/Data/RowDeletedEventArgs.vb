' Stand-in for the DevExpress grid suite's DevExpress.Data.RowDeletedEventArgs (event data).
Namespace DevExpress.Data
    Public Class RowDeletedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class
End Namespace
