' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabButtonShowMode.
Namespace DevExpress.XtraTab
    Public Enum TabButtonShowMode
        [Default]
        Always
        Never
        WhenNeeded
    End Enum
End Namespace
