' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Menu.DXMenuItem (one menu command).
Imports System.Drawing

Namespace DevExpress.Utils.Menu
    ''' <summary>
    ''' Drawn as a WinForms ToolStripMenuItem copied from its settings when the menu is built, not
    ''' by DevExpress painting.
    ''' </summary>
    Public Class DXMenuItem
        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub

        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Sub New(caption As String, click As EventHandler, image As Image)
            Me.New(caption, click)
            Me.Image = image
        End Sub

        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property Tag As Object
        Public Property Image As Image

        Public Event Click As EventHandler

        Private Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Overridable Function CreateStripItem() As System.Windows.Forms.ToolStripItem
            Dim mi As New System.Windows.Forms.ToolStripMenuItem(Caption, Image, Sub(s, e) OnClick())
            mi.Enabled = Enabled
            mi.Visible = Visible
            Return mi
        End Function
    End Class
End Namespace
