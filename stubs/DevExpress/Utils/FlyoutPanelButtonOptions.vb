' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FlyoutPanelButtonOptions (the button panel of a flyout panel).
Imports System.Drawing

Namespace DevExpress.Utils
    Public Class FlyoutPanelButtonOptions
        Public Property ShowButtonPanel As Boolean
        Public Property ButtonPanelHeight As Integer = 30
        Public Property ButtonPanelLocation As FlyoutPanelButtonPanelLocation = FlyoutPanelButtonPanelLocation.Top
        Public Property ButtonPanelContentAlignment As ContentAlignment = ContentAlignment.MiddleRight
        Public ReadOnly Property Buttons As New List(Of Object)
    End Class
End Namespace
