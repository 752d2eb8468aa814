' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SplitterControl (a Splitter).
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class SplitterControl
        Inherits Splitter

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
    End Class
End Namespace
