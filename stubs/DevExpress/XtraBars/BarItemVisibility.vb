' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarItemVisibility.
Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
End Namespace
