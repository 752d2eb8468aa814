' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ValidationFailedEventArgs (a control that broke its rule).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Class ValidationFailedEventArgs
        Inherits EventArgs
        Public Sub New(invalidControl As System.Windows.Forms.Control, errorText As String, errorType As ErrorType, invalidValue As Object)
            Me.InvalidControl = invalidControl
            Me.ErrorText = errorText
            Me.ErrorType = errorType
            Me.InvalidValue = invalidValue
        End Sub
        Public ReadOnly Property InvalidControl As System.Windows.Forms.Control
        Public Property ErrorText As String
        Public Property ErrorType As ErrorType
        Public ReadOnly Property InvalidValue As Object
    End Class
End Namespace
