' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.PopupMenu (shown as a context menu strip).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars
    Public Class PopupMenu
        Inherits Component

        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public Property Manager As BarManager
        Public Property Ribbon As Ribbon.RibbonControl
        Public Property Name As String = ""

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Public Sub ShowPopup(screenPoint As Point)
            Dim strip As New ContextMenuStrip()
            AddLinks(strip.Items, ItemLinks)
            If strip.Items.Count > 0 Then strip.Show(screenPoint)
        End Sub

        ''' <summary>
        ''' Empty here; unlike DevExpress, it doesn't close a menu that ShowPopup has opened.
        ''' </summary>
        Public Sub HidePopup()
        End Sub
    End Class
End Namespace
