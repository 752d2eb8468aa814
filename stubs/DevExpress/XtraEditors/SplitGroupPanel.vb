' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SplitGroupPanel (one side of a SplitContainerControl).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class SplitGroupPanel
        Inherits XtraScrollableControl

        Public Sub New()
            AutoScroll = False
        End Sub

        Public Property MinSize As Integer
        Public Property ShowCaption As Boolean
        Public Property Caption As String = ""
    End Class
End Namespace
