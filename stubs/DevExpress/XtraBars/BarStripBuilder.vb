' Stand-in for the DevExpress WinForms suite: turns item links into WinForms menu and tool strip items (helper of the stand-in).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars
    Friend Module BarStripBuilder
        ' Disposes the items (so that their bar items stop updating them) and empties the collection.
        Friend Sub ClearItems(target As ToolStripItemCollection)
            Dim old As New List(Of ToolStripItem)
            For Each ti As ToolStripItem In target
                old.Add(ti)
            Next
            target.Clear()
            For Each ti In old
                ti.Dispose()
            Next
        End Sub

        Friend Function IsShown(link As BarItemLink) As Boolean
            If link Is Nothing OrElse link.Item Is Nothing OrElse Not link.Visible Then Return False
            Dim v As BarItemVisibility = link.Item.Visibility
            Return v = BarItemVisibility.Always OrElse v = BarItemVisibility.OnlyInRuntime
        End Function

        Friend Function SubLinks(item As BarItem) As BarItemLinkCollection
            If TypeOf item Is BarSubItem Then Return DirectCast(item, BarSubItem).ItemLinks
            If TypeOf item Is BarButtonGroup Then Return DirectCast(item, BarButtonGroup).ItemLinks
            Return Nothing
        End Function

        ' Adds the shown links to target, with a separator before each link that begins a group.
        Friend Sub AddLinks(target As ToolStripItemCollection, links As BarItemLinkCollection, Optional onRightClick As Action(Of BarItemLink) = Nothing)
            For Each link In links
                If Not IsShown(link) Then Continue For
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(CreateMenuItem(link, onRightClick))
            Next
        End Sub

        ' Header and status items are made even while hidden, so that they show when their item becomes visible.
        Friend Sub AddHeaderLinks(target As ToolStripItemCollection, links As BarItemLinkCollection, Optional onRightClick As Action(Of BarItemLink) = Nothing)
            For Each link In links
                If link Is Nothing OrElse link.Item Is Nothing OrElse Not link.Visible Then Continue For
                Dim ti As ToolStripItem = CreateMenuItem(link, onRightClick)
                ti.Visible = IsShown(link)
                target.Add(ti)
            Next
        End Sub

        Friend Function CreateMenuItem(link As BarItemLink, Optional onRightClick As Action(Of BarItemLink) = Nothing) As ToolStripItem
            Dim item As BarItem = link.Item
            Dim mi As New ToolStripMenuItem(item.Caption, If(item.Caption = "" AndAlso Not TypeOf item Is BarStaticItem, FramedGlyph(item.ImageOptions.Image), item.ImageOptions.Image))
            mi.Name = item.Name
            mi.Enabled = item.Enabled
            mi.Tag = link
            Dim subs As BarItemLinkCollection = SubLinks(item)
            If subs IsNot Nothing Then
                AddLinks(mi.DropDownItems, subs, onRightClick)
            ElseIf TypeOf item Is BarStaticItem Then
                mi.Enabled = False
            Else
                If TypeOf item Is BarCheckItem Then mi.Checked = DirectCast(item, BarCheckItem).Checked
                AddHandler mi.Click, Sub(s, e) item.PerformClick(link)
            End If
            If onRightClick IsNot Nothing Then
                AddHandler mi.MouseUp, Sub(s, e)
                                           If e.Button = MouseButtons.Right Then onRightClick(link)
                                       End Sub
            End If
            item.StripItems.Add(mi)
            Return mi
        End Function

        ' An item with no caption (but a static one, whose caption comes later) shows its glyph in a frame, so that it can be seen even where the glyph is blank.
        Friend Function FramedGlyph(glyph As System.Drawing.Image) As System.Drawing.Image
            Dim framed As New System.Drawing.Bitmap(If(glyph Is Nothing, 16, glyph.Width), If(glyph Is Nothing, 16, glyph.Height))
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(framed)
                If glyph IsNot Nothing Then g.DrawImage(glyph, 0, 0, framed.Width, framed.Height)
                g.DrawRectangle(System.Drawing.SystemPens.ControlDarkDark, 0, 0, framed.Width - 1, framed.Height - 1)
            End Using
            Return framed
        End Function

        ' A tool strip (bar or status bar) shows static items as labels and the rest as buttons.
        Friend Sub AddToolLinks(target As ToolStripItemCollection, links As BarItemLinkCollection)
            For Each link In links
                If link Is Nothing OrElse link.Item Is Nothing OrElse Not link.Visible Then Continue For
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim item As BarItem = link.Item
                Dim ti As ToolStripItem
                Dim subs As BarItemLinkCollection = SubLinks(item)
                If subs IsNot Nothing Then
                    Dim dd As New ToolStripDropDownButton(item.Caption, item.ImageOptions.Image)
                    AddLinks(dd.DropDownItems, subs)
                    ti = dd
                ElseIf TypeOf item Is BarStaticItem Then
                    ti = New ToolStripLabel(item.Caption, item.ImageOptions.Image)
                Else
                    Dim l As BarItemLink = link
                    ti = New ToolStripButton(item.Caption, item.ImageOptions.Image, Sub(s, e) item.PerformClick(l))
                    ti.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                End If
                ti.Name = item.Name
                ti.Enabled = item.Enabled
                ti.Tag = link
                If item.Alignment = BarItemLinkAlignment.Right OrElse item.Alignment = BarItemLinkAlignment.Far Then ti.Alignment = ToolStripItemAlignment.Right
                ti.Visible = IsShown(link)
                item.StripItems.Add(ti)
                target.Add(ti)
            Next
        End Sub
    End Module
End Namespace
