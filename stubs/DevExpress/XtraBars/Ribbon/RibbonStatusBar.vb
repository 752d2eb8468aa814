' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonStatusBar (a StatusStrip showing its item links).
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonStatusBar
        Inherits StatusStrip

        Public Sub New()
            SizingGrip = False
        End Sub

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()

        Friend Sub RefreshItems()
            ClearItems(Items)
            AddToolLinks(Items, ItemLinks)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' Links show as of handle creation or a RefreshItems call.
            RefreshItems()
        End Sub
    End Class
End Namespace
