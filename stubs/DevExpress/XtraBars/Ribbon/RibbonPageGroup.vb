' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonPageGroup (a titled part of a page's menu).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPageGroup
        Inherits Component

        Public Sub New()
            ItemLinks = New RibbonPageGroupItemLinkCollection(Me)
        End Sub

        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        ''' <summary>
        ''' Kept only: the group's caption is a disabled menu item, with no caption button to show,
        ''' unlike DevExpress.
        ''' </summary>
        Public Property CaptionButtonVisible As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowTextClipping As Boolean = True
        Public Property Page As RibbonPage
        Public ReadOnly Property ItemLinks As RibbonPageGroupItemLinkCollection
        Public ReadOnly Property ImageOptions As New BarItemImageOptions()

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
