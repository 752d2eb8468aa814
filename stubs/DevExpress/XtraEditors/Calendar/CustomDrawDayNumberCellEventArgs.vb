' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Calendar.CustomDrawDayNumberCellEventArgs (a day cell of a calendar being drawn).
Namespace DevExpress.XtraEditors.Calendar
    ''' <summary>
    ''' Unlike DevExpress's, these arguments don't tell whether the day is selected.
    ''' </summary>
    Public Class CustomDrawDayNumberCellEventArgs
        Inherits EventArgs
        Public Sub New(graphics As System.Drawing.Graphics, bounds As System.Drawing.Rectangle, [date] As Date, view As DevExpress.XtraEditors.Controls.DateEditCalendarViewType)
            Me.Graphics = graphics
            Me.Bounds = bounds
            Me.Date = [date]
            Me.View = view
        End Sub
        Public ReadOnly Property Graphics As System.Drawing.Graphics
        Public ReadOnly Property Bounds As System.Drawing.Rectangle
        Public ReadOnly Property [Date] As Date
        Public ReadOnly Property View As DevExpress.XtraEditors.Controls.DateEditCalendarViewType
        Public Property Handled As Boolean
    End Class
End Namespace
