' Stand-in for the _UserAuthenticationLog table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds one row per qAutEvent_ID with seven columns: six String and Event_Time as
        ''' DateTime. Each row stores a U_ID as plain text with no link declared to _User.
        ''' </summary>
        Public Class _UserAuthenticationLogDataTable
            Inherits FendarenDataTable(Of _UserAuthenticationLogRow)

            Public Sub New()
                ' Arguments follow the table name as name/type pairs. The names must match the
                ' strings used by the properties of _UserAuthenticationLogRow, or the DataRow
                ' indexer throws ArgumentException.
                MyBase.New("_UserAuthenticationLog", "qAutEvent_ID", GetType(String), "U_ID", GetType(String), "Event_Time", GetType(DateTime), "Event_Type", GetType(String), "Event_Details", GetType(String), "IP_Address", GetType(String), "Machine_Name", GetType(String))
                ' Only qAutEvent_ID is the key, so one U_ID may appear in any number of rows,
                ' while each event id may appear once.
                SetPrimaryKey("qAutEvent_ID")
            End Sub

            ''' <summary>
            ''' Returns a detached typed row. It must be added to the table before the key on
            ''' qAutEvent_ID checks it against other rows.
            ''' </summary>
            Public Function New_UserAuthenticationLogRow() As _UserAuthenticationLogRow
                Return CType(NewRow(), _UserAuthenticationLogRow)
            End Function
        End Class

        Public Class _UserAuthenticationLogRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor taking the table's DataRowBuilder, so instances come from
            ''' New_UserAuthenticationLogRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This is the key column, so it must be unique among rows held in the table.
            ''' </summary>
            Public Property qAutEvent_ID As String
                Get
                    Return GetValue(Of String)("qAutEvent_ID")
                End Get
                Set(ByVal value As String)
                    Me("qAutEvent_ID") = value
                End Set
            End Property

            Public Property U_ID As String
                Get
                    Return GetValue(Of String)("U_ID")
                End Get
                Set(ByVal value As String)
                    Me("U_ID") = value
                End Set
            End Property

            ''' <summary>
            ''' Date here is the DateTime column registered as Event_Time. Values are stored as
            ''' given, with no conversion of time zone.
            ''' </summary>
            Public Property Event_Time As Date
                Get
                    Return GetValue(Of Date)("Event_Time")
                End Get
                Set(ByVal value As Date)
                    Me("Event_Time") = value
                End Set
            End Property

            Public Property Event_Type As String
                Get
                    Return GetValue(Of String)("Event_Type")
                End Get
                Set(ByVal value As String)
                    Me("Event_Type") = value
                End Set
            End Property

            Public Property Event_Details As String
                Get
                    Return GetValue(Of String)("Event_Details")
                End Get
                Set(ByVal value As String)
                    Me("Event_Details") = value
                End Set
            End Property

            ''' <summary>
            ''' IP_Address and Machine_Name are plain String columns. This class applies no format
            ''' check to either.
            ''' </summary>
            Public Property IP_Address As String
                Get
                    Return GetValue(Of String)("IP_Address")
                End Get
                Set(ByVal value As String)
                    Me("IP_Address") = value
                End Set
            End Property

            Public Property Machine_Name As String
                Get
                    Return GetValue(Of String)("Machine_Name")
                End Get
                Set(ByVal value As String)
                    Me("Machine_Name") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
