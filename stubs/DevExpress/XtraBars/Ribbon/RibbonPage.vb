' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonPage (one page: a top menu of the ribbon).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPage
        Inherits Component

        Private m_Visible As Boolean = True
        Private m_Text As String = ""

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            m_Text = text
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property Groups As New RibbonPageGroupCollection(Me)
        ''' <summary>
        ''' Appearance and image options are kept but never applied to the page's menu, unlike
        ''' DevExpress, which draws the page header with them.
        ''' </summary>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property ImageOptions As New BarItemImageOptions()

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                If Ribbon IsNot Nothing Then Ribbon.RefreshPages()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                If Ribbon IsNot Nothing Then Ribbon.RefreshPages()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
