' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.TileNavPane, shown as a tool strip:
' buttons, and per category a drop-down of its items and their sub items; a chosen element raises ElementClick.
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavPane
        Inherits ToolStrip
        Implements System.ComponentModel.ISupportInitialize

        ' The designer brackets its settings with these; nothing waits on them.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
            Dock = DockStyle.Top
        End Sub

        Public ReadOnly Property Buttons As New NavElementCollection(Of NavElement)
        Public ReadOnly Property Categories As New NavElementCollection(Of TileNavCategory)
        ''' <summary>
        ''' Never put on the strip, so its items don't show, unlike the DevExpress pane.
        ''' </summary>
        Public ReadOnly Property DefaultCategory As New TileNavCategory()
        Public Property ContinuousNavigation As Boolean
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public Event ElementClick As NavElementClickEventHandler

        Friend Sub RaiseElementClick(e As NavElementEventArgs)
            RaiseEvent ElementClick(Me, e)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' The strip is built only here, on handle creation, so buttons or categories added
            ' afterwards never appear, unlike the DevExpress pane.
            RefreshElements()
        End Sub

        ' Rebuilds the strip from the buttons and categories, with their current captions.
        Private Sub RefreshElements()
            Items.Clear()
            For Each b In Buttons
                Dim el As NavElement = b
                Dim tb As New ToolStripButton(el.Caption, el.Glyph, Sub(s, a) el.PerformClick(Me))
                tb.Name = el.Name
                tb.Visible = el.Visible
                tb.Enabled = el.Enabled
                If el.Alignment = NavButtonAlignment.Right Then tb.Alignment = ToolStripItemAlignment.Right
                el.StripItem = tb
                Items.Add(tb)
            Next
            For Each c In Categories
                Dim cat As TileNavCategory = c
                Dim dd As New ToolStripDropDownButton(cat.Caption) With {.Name = cat.Name}
                cat.StripItem = dd
                AddHandler dd.Click, Sub(s, a) cat.PerformClick(Me)
                For Each i In cat.Items
                    Dim item As TileNavItem = i
                    Dim mi As New ToolStripMenuItem(item.Caption) With {.Name = item.Name}
                    AddHandler mi.Click, Sub(s, a) item.PerformClick(Me)
                    For Each si In item.SubItems
                        Dim subItem As TileNavSubItem = si
                        mi.DropDownItems.Add(New ToolStripMenuItem(subItem.Caption, Nothing, Sub(s, a) subItem.PerformClick(Me)) With {.Name = subItem.Name})
                    Next
                    dd.DropDownItems.Add(mi)
                Next
                Items.Add(dd)
            Next
        End Sub
    End Class
End Namespace
