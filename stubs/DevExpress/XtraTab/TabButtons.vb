' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabButtons.
Namespace DevExpress.XtraTab
    <Flags>
    Public Enum TabButtons
        None=0
        Prev=1
        [Next]=2
        Close=4
        [Default]=8
    End Enum
End Namespace
