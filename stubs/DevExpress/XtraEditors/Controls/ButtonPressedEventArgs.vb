' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ButtonPressedEventArgs (arguments of a pressed editor button).
Namespace DevExpress.XtraEditors.Controls
    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
End Namespace
