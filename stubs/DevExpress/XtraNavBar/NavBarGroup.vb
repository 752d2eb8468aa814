' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarGroup (a titled list of links or a control container).
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar
    Public Class NavBarGroup
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Expanded As Boolean = True
        Public Property Visible As Boolean = True
        Public Property GroupClientHeight As Integer
        Public Property GroupStyle As NavBarGroupStyle = NavBarGroupStyle.Default
        Public Property ShowIcons As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ControlContainer As NavBarGroupControlContainer
        Public ReadOnly Property ItemLinks As New List(Of NavBarItemLink)

        ''' <summary>
        ''' The new item is not added to any NavBarControl's Items, unlike the real AddItem.
        ''' </summary>
        Public Function AddItem() As NavBarItemLink
            Dim link As New NavBarItemLink(New NavBarItem())
            ItemLinks.Add(link)
            Return link
        End Function
    End Class
End Namespace
