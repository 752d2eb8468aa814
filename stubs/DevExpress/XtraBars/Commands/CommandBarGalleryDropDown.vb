' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Commands.CommandBarGalleryDropDown.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Commands
    Public Class CommandBarGalleryDropDown
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Ribbon As Ribbon.RibbonControl
    End Class
End Namespace
