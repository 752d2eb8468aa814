' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.BaseToolTipItem (one line of a SuperToolTip).
Namespace DevExpress.Utils
    Public Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
        Public Property Image As System.Drawing.Image
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New ToolTipItemImageOptions()
    End Class
End Namespace
