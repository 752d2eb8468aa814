' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class ValidateRowEventArgs
        Inherits RowObjectEventArgs

        Public Sub New(rowHandle As Integer, row As Object)
            MyBase.New(rowHandle, row)
        End Sub

        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class
End Namespace
