' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.SearchMode (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum SearchMode
        [Default]
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
        AutoSuggest
    End Enum
End Namespace
