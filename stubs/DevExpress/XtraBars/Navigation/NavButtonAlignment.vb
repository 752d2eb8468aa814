' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Navigation.NavButtonAlignment.
Namespace DevExpress.XtraBars.Navigation
    Public Enum NavButtonAlignment
        [Default]
        Left
        Right
    End Enum
End Namespace
