' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.TileItemElement (a text or image of a tile, kept).
Namespace DevExpress.XtraEditors
    Public Class TileItemElement
        Public Property Text As String = ""
        Public Property Image As System.Drawing.Image
        Public Property TextAlignment As TileItemContentAlignment
        Public Property ImageAlignment As TileItemContentAlignment
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
