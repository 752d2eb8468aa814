' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.FilterButtonShowMode (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum FilterButtonShowMode
        [Default]
        Button
        SmartTag
        CheckBoxListWithSearch
        CheckedItems
    End Enum
End Namespace
