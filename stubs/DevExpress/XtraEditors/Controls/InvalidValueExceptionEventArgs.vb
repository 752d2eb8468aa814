' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs (arguments of InvalidValue).
Namespace DevExpress.XtraEditors.Controls
    Public Class InvalidValueExceptionEventArgs
        Inherits EventArgs
        Public Sub New(errorText As String, value As Object)
            Me.ErrorText = errorText
            Me.Value = value
        End Sub
        Public Property ErrorText As String
        Public Property Value As Object
        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Public Property WindowCaption As String = ""
        Public Property WindowText As String = ""
    End Class
End Namespace
