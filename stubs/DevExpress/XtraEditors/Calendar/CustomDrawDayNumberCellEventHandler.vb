' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventHandler (handler of DrawItem of a date editor).
Namespace DevExpress.XtraEditors.Calendar
    Public Delegate Sub CustomDrawDayNumberCellEventHandler(sender As Object, e As CustomDrawDayNumberCellEventArgs)
End Namespace
