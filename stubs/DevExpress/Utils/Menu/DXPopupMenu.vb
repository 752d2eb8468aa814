' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Menu.DXPopupMenu (shown as a context menu strip).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils.Menu
    Public Class DXPopupMenu
        Inherits DXSubMenuItem

        Public Sub New()
        End Sub

        Public Sub ShowPopup(control As Control, pos As Point)
            Dim strip As New ContextMenuStrip()
            For Each item In Items
                If item.BeginGroup AndAlso strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator())
                strip.Items.Add(item.CreateStripItem())
            Next
            strip.Show(control, pos)
        End Sub
    End Class
End Namespace
