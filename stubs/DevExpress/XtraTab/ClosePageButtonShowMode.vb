' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.ClosePageButtonShowMode.
Namespace DevExpress.XtraTab
    Public Enum ClosePageButtonShowMode
        [Default]
        InActiveTabPageHeader
        InAllTabPageHeaders
        InTabControlHeader
        InActiveTabPageAndTabControlHeader
        InAllTabPagesAndTabControlHeader
        InActiveTabPageHeaderAndOnMouseHover
    End Enum
End Namespace
