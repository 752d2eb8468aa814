' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.KeyShortcut.
Imports System.Windows.Forms

Namespace DevExpress.Utils
    Public Class KeyShortcut
        Public Sub New()
        End Sub

        Public Sub New(key As Keys)
            Me.Key = key
        End Sub

        Public Property Key As Keys
    End Class
End Namespace
