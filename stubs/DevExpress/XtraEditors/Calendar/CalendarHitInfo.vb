' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Calendar.CalendarHitInfo (what lies under a point of a calendar).
Namespace DevExpress.XtraEditors.Calendar
    Public Class CalendarHitInfo
        Public Property HitTest As CalendarHitInfoType
        Public Property HitDate As Date
    End Class
End Namespace
