' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonControl, shown as a menu strip:
' one menu per visible page, each group's caption followed by its items, sub-menus for sub items; the
' page-header and caption-bar items follow the pages, the strip wrapping onto a further line where they don't fit.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_Strip As New MenuStrip()
        Private m_Initializing As Boolean

        Public Sub New()
            Pages = New RibbonPageCollection(Me)
            ExpandCollapseItem = New BarButtonItem() With {.Visibility = BarItemVisibility.Never}
            m_Strip.Dock = DockStyle.Fill
            m_Strip.GripStyle = ToolStripGripStyle.Hidden
            m_Strip.LayoutStyle = ToolStripLayoutStyle.Flow
            AddHandler m_Strip.MouseUp, AddressOf Strip_MouseUp
            Controls.Add(m_Strip)
            Dock = DockStyle.Top
        End Sub

        Public ReadOnly Property Pages As RibbonPageCollection
        Public ReadOnly Property Items As New BarItems()
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property CaptionBarItemLinks As New BarItemLinkCollection()
        ''' <summary>
        ''' Its item links are never put on the strip, unlike the DevExpress quick access toolbar.
        ''' </summary>
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar()
        Public ReadOnly Property EmptyAreaImageOptions As New RibbonEmptyAreaImageOptions()
        Public ReadOnly Property ExpandCollapseItem As BarButtonItem
        Public Property StatusBar As RibbonStatusBar
        Public Property ApplicationButtonText As String
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property MaxItemId As Integer
        Public Property OptionsMenuMinWidth As Integer
        ''' <summary>
        ''' Only stored; nothing collapses, unlike DevExpress.
        ''' </summary>
        Public Property Minimized As Boolean
        ''' <summary>
        ''' Only stored: setting it opens or selects no page menu, unlike DevExpress, where it
        ''' switches the shown page.
        ''' </summary>
        Public Property SelectedPage As RibbonPage

        Public Event ShowCustomizationMenu As RibbonCustomizationMenuEventHandler

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            RefreshPages()
        End Sub

        ' Rebuilds the page menus, so that page visibility and captions show.
        Friend Sub RefreshPages()
            If m_Initializing OrElse Not IsHandleCreated Then Return
            ClearItems(m_Strip.Items)
            For Each page In Pages
                If Not page.Visible Then Continue For
                Dim mi As New ToolStripMenuItem(page.Text)
                mi.Tag = page
                FillPage(mi, page)
                AddHandler mi.DropDownOpening, Sub(s, e) FillPage(DirectCast(s, ToolStripMenuItem), page)
                m_Strip.Items.Add(mi)
            Next
            AddHeaderLinks(m_Strip.Items, PageHeaderItemLinks, AddressOf OnItemRightClick)
            AddToolLinks(m_Strip.Items, CaptionBarItemLinks)
            If StatusBar IsNot Nothing Then StatusBar.RefreshItems()
            Height = StripHeight(Width)
        End Sub

        ' A page's menu holds, per visible group, the group's caption and then its shown items.
        Private Sub FillPage(mi As ToolStripMenuItem, page As RibbonPage)
            ClearItems(mi.DropDownItems)
            For Each group In page.Groups
                If Not group.Visible Then Continue For
                If Not group.ItemLinks.Any(Function(l) IsShown(l)) Then Continue For
                If mi.DropDownItems.Count > 0 Then mi.DropDownItems.Add(New ToolStripSeparator())
                Dim caption As New ToolStripMenuItem(group.Text) With {.Enabled = False, .Tag = group}
                caption.Font = New Font(caption.Font, FontStyle.Bold)
                mi.DropDownItems.Add(caption)
                Dim before As Integer = mi.DropDownItems.Count
                AddLinks(mi.DropDownItems, group.ItemLinks, AddressOf OnItemRightClick)
                If Not group.Enabled Then
                    For i = before To mi.DropDownItems.Count - 1
                        mi.DropDownItems(i).Enabled = False
                    Next
                End If
            Next
        End Sub

        Private Sub Strip_MouseUp(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim hit As ToolStripItem = m_Strip.GetItemAt(e.Location)
            If hit IsNot Nothing AndAlso TypeOf hit.Tag Is BarItemLink Then
                OnItemRightClick(DirectCast(hit.Tag, BarItemLink))
            Else
                OnItemRightClick(Nothing)
            End If
        End Sub

        ' A right click on an item (or on the empty strip) offers the customization menu.
        Private Sub OnItemRightClick(link As BarItemLink)
            ' The menu starts with no links, unlike the DevExpress customization menu with its
            ' built-in entries; only what a handler adds can show, since the popup opens only when
            ' its links yield strip items.
            Dim menu As New PopupMenu() With {.Ribbon = Me}
            Dim e As New RibbonCustomizationMenuEventArgs(menu, link)
            RaiseEvent ShowCustomizationMenu(Me, e)
            If e.ShowCustomizationMenu Then menu.ShowPopup(Cursor.Position)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshPages()
        End Sub

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, StripHeight(width), specified)
        End Sub

        ' The strip's height at a width: one line, or more where its items wrap.
        Private Function StripHeight(width As Integer) As Integer
            Return m_Strip.GetPreferredSize(New Size(Math.Max(width, 1), 0)).Height
        End Function
    End Class
End Namespace
