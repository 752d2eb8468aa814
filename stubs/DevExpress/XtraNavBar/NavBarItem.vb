' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarItem (a link target raising LinkClicked).
Imports System.ComponentModel
Imports System.Drawing

Namespace DevExpress.XtraNavBar
    Public Class NavBarItem
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Hint As String = ""
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property CanDrag As Boolean = True
        Public Property SmallImage As Image
        Public Property LargeImage As Image
        Public Property SmallImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1
        Public Property SmallImageSize As Size
        Public Property LargeImageSize As Size

        ''' <summary>
        ''' The real item also has a LinkPressed event, which this one lacks.
        ''' </summary>
        Public Event LinkClicked As NavBarLinkEventHandler

        Friend Sub PerformClick(link As NavBarItemLink, bar As NavBarControl)
            If Not Enabled Then Return
            Dim e As New NavBarLinkEventArgs(link)
            RaiseEvent LinkClicked(Me, e)
            If bar IsNot Nothing Then bar.RaiseLinkClicked(e)
        End Sub
    End Class
End Namespace
