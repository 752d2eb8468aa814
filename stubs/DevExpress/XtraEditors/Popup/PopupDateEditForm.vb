' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Popup.PopupDateEditForm (the drop-down window of a date editor; the date editor here drops down its own calendar).
Namespace DevExpress.XtraEditors.Popup
    Public Class PopupDateEditForm
        Inherits System.Windows.Forms.Form
        Public ReadOnly Property Calendar As New System.Windows.Forms.MonthCalendar()
    End Class
End Namespace
