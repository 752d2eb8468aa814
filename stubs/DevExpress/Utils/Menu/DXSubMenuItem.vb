' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Menu.DXSubMenuItem (a menu item holding items).
Namespace DevExpress.Utils.Menu
    ''' <summary>
    ''' Nested items become DropDownItems, with a separator before each BeginGroup item except the
    ''' first.
    ''' </summary>
    Public Class DXSubMenuItem
        Inherits DXMenuItem

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub

        Public ReadOnly Property Items As New DXMenuItemCollection()

        Friend Overrides Function CreateStripItem() As System.Windows.Forms.ToolStripItem
            Dim mi As New System.Windows.Forms.ToolStripMenuItem(Caption, Image)
            mi.Enabled = Enabled
            mi.Visible = Visible
            For Each item In Items
                If item.BeginGroup AndAlso mi.DropDownItems.Count > 0 Then mi.DropDownItems.Add(New System.Windows.Forms.ToolStripSeparator())
                mi.DropDownItems.Add(item.CreateStripItem())
            Next
            Return mi
        End Function
    End Class
End Namespace
