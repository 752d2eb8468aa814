' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Calendar.CalendarHitInfoType (enumeration).
Namespace DevExpress.XtraEditors.Calendar
    Public Enum CalendarHitInfoType
        Unknown
        DayNumberArea
        HeaderViewCellCaption
        Header
    End Enum
End Namespace
