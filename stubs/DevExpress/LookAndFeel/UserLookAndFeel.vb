' Stand-in for the DevExpress WinForms suite: DevExpress.LookAndFeel.UserLookAndFeel (skin settings kept, not drawn).
Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel()

        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
    End Class
End Namespace
