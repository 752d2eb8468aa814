' Groups a caption, bitmap icon, name and DevExpress bar button item as public fields.
Imports DevExpress.XtraBars

Public Class QuickAccessButtons
    Public ButtonCaption As String
    Public GlyphIcon As Bitmap
    Public ButtonName As String
    Public FavButton As BarButtonItem

End Class
