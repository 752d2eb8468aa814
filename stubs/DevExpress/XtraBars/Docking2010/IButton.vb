' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.IButton (a header button).
Namespace DevExpress.XtraBars.Docking2010
    Public Interface IButton
        ReadOnly Property Properties As IButtonProperties
    End Interface
End Namespace
