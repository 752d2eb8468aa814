' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarButtonStyle.
Namespace DevExpress.XtraBars
    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum
End Namespace
