' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemDateEdit (settings of a date editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit()
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit()
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MinValue
        Public Property NullDate As Object
        Public Property VistaDisplayMode As DevExpress.Utils.DefaultBoolean
        Public Property VistaEditTime As DevExpress.Utils.DefaultBoolean
        Public Property CalendarTimeEditing As DevExpress.Utils.DefaultBoolean
        ''' <summary>
        ''' CalendarView is an Integer in this stub, while DevExpress types it as an enum;
        ''' DateOnError below is likewise an Integer here but an enum in DevExpress.
        ''' </summary>
        Public Property CalendarView As Integer
        Public Property CalendarViewType As DevExpress.XtraEditors.Controls.DateEditCalendarViewType
        Public Property ShowToday As Boolean = True
        Public Property ShowClear As Boolean = True
        Public Property ShowWeekNumbers As Boolean
        Public Property FirstDayOfWeek As DayOfWeek
        Public Property HighlightHolidays As Boolean = True
        Public Property DateOnError As Integer
        Public Property AllowClickInactiveDays As Boolean = True
        Public Property MinDate As Date
            Get
                Return MinValue
            End Get
            Set(value As Date)
                MinValue = value
            End Set
        End Property
        Public Property MaxDate As Date
            Get
                Return MaxValue
            End Get
            Set(value As Date)
                MaxValue = value
            End Set
        End Property
    End Class
End Namespace
