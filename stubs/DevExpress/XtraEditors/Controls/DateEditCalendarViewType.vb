' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.DateEditCalendarViewType (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum DateEditCalendarViewType
        MonthInfo
        YearInfo
    End Enum
End Namespace
