' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.NavElement (an element of a navigation pane).
Imports System.ComponentModel
Imports System.Drawing

Namespace DevExpress.XtraBars.Navigation
    Public Class NavElement
        Inherits Component

        Public Property Name As String = ""
        Private m_Caption As String = ""

        Friend Property StripItem As System.Windows.Forms.ToolStripItem

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = value
                If StripItem IsNot Nothing Then StripItem.Text = value
            End Set
        End Property
        Public Property Tag As Object
        Public Property Glyph As Image
        ''' <summary>
        ''' Enabled and Visible are read only when the pane builds its strip; unlike DevExpress,
        ''' later changes don't show, only Caption's.
        ''' </summary>
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property Alignment As NavButtonAlignment = NavButtonAlignment.Default
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()

        Public Event ElementClick As NavElementClickEventHandler

        Friend Sub PerformClick(pane As TileNavPane)
            Dim e As New NavElementEventArgs(Me)
            RaiseEvent ElementClick(Me, e)
            If pane IsNot Nothing Then pane.RaiseElementClick(e)
        End Sub
    End Class
End Namespace
