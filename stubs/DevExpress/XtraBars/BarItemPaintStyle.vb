' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItemPaintStyle.
Namespace DevExpress.XtraBars
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum
End Namespace
