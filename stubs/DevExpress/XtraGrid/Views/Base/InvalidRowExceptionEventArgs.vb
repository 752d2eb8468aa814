' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, row As Object, errorText As String, exception As Exception)
            Me.RowHandle = rowHandle
            Me.Row = row
            Me.ErrorText = errorText
            Me.Exception = exception
        End Sub

        Public Property RowHandle As Integer
        Public Property Row As Object
        Public Property ErrorText As String
        Public Property Exception As Exception
        Public Property ExceptionMode As DevExpress.XtraEditors.Controls.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError
        Public Property WindowCaption As String = "Error"
    End Class
End Namespace
