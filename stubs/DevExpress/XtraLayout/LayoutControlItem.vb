' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.LayoutControlItem (places one control).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property TextSize As Size
        Public Property MinSize As Size
        Public ReadOnly Property OptionsTableLayoutItem As New OptionsTableLayoutItem()
    End Class
End Namespace
