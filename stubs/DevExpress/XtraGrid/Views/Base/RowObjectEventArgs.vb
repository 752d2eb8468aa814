' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.RowObjectEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowObjectEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub

        Public Property RowHandle As Integer
        Public Property Row As Object
    End Class
End Namespace
