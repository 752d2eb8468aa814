' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarLinkUserDefines.
Namespace DevExpress.XtraBars
    <Flags>
    Public Enum BarLinkUserDefines
        None=0
        Caption=1
        Glyph=2
        PaintStyle=4
        Width=8
        KeyTip=16
        DropDownKeyTip=32
    End Enum
End Namespace
