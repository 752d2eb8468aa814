' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.ButtonStyle.
Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum
End Namespace
