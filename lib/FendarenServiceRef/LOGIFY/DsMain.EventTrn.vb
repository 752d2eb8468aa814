' Stand-in for the EventTrn table of the typed dataset DsMain (LOGIFY service reference).
Namespace LOGIFY
    Partial Public Class DsMain

        ''' <summary>
        ''' Ten columns: nine String and ErrorTime as DateTime. Each row property reads and writes
        ''' the column of its own name, so a renamed column must be renamed in the constructor call
        ''' and its property together.
        ''' </summary>
        Public Class EventTrnDataTable
            Inherits FendarenDataTable(Of EventTrnRow)

            Public Sub New()
                ' After the table name, the arguments come in column-name/type pairs in column
                ' order; unlike the journal table, no key column is named for this table.
                MyBase.New("EventTrn", "Application", GetType(String), "ClientAppVersion", GetType(String), "ErrorMessage", GetType(String), "ErrorStackTrace", GetType(String), "ErrorTime", GetType(DateTime), "IPAddress", GetType(String), "MachineName", GetType(String), "ServerName", GetType(String), "UserEmail", GetType(String), "Username", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast holds only if NewRow builds an EventTrnRow, and the new row stays detached
            ''' until it is added to the table's Rows.
            ''' </summary>
            Public Function NewEventTrnRow() As EventTrnRow
                Return CType(NewRow(), EventTrnRow)
            End Function
        End Class

        Public Class EventTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's
            ''' NewRow and not from callers outside this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each setter goes through the DataRow indexer by column name, which throws if the
            ''' table has no column of that name.
            ''' </summary>
            Public Property Application As String
                Get
                    Return GetValue(Of String)("Application")
                End Get
                Set(ByVal value As String)
                    Me("Application") = value
                End Set
            End Property

            Public Property ClientAppVersion As String
                Get
                    Return GetValue(Of String)("ClientAppVersion")
                End Get
                Set(ByVal value As String)
                    Me("ClientAppVersion") = value
                End Set
            End Property

            Public Property ErrorMessage As String
                Get
                    Return GetValue(Of String)("ErrorMessage")
                End Get
                Set(ByVal value As String)
                    Me("ErrorMessage") = value
                End Set
            End Property

            Public Property ErrorStackTrace As String
                Get
                    Return GetValue(Of String)("ErrorStackTrace")
                End Get
                Set(ByVal value As String)
                    Me("ErrorStackTrace") = value
                End Set
            End Property

            ''' <summary>
            ''' ErrorTime is the only non-String column here; a VB Date is the DateTime the column
            ''' expects, so values go in unchanged, time of day included.
            ''' </summary>
            Public Property ErrorTime As Date
                Get
                    Return GetValue(Of Date)("ErrorTime")
                End Get
                Set(ByVal value As Date)
                    Me("ErrorTime") = value
                End Set
            End Property

            Public Property IPAddress As String
                Get
                    Return GetValue(Of String)("IPAddress")
                End Get
                Set(ByVal value As String)
                    Me("IPAddress") = value
                End Set
            End Property

            Public Property MachineName As String
                Get
                    Return GetValue(Of String)("MachineName")
                End Get
                Set(ByVal value As String)
                    Me("MachineName") = value
                End Set
            End Property

            Public Property ServerName As String
                Get
                    Return GetValue(Of String)("ServerName")
                End Get
                Set(ByVal value As String)
                    Me("ServerName") = value
                End Set
            End Property

            Public Property UserEmail As String
                Get
                    Return GetValue(Of String)("UserEmail")
                End Get
                Set(ByVal value As String)
                    Me("UserEmail") = value
                End Set
            End Property

            ''' <summary>
            ''' Username and UserEmail are separate columns; column lookup by name falls back to a
            ''' case-insensitive match, so new column names should differ by more than case.
            ''' </summary>
            Public Property Username As String
                Get
                    Return GetValue(Of String)("Username")
                End Get
                Set(ByVal value As String)
                    Me("Username") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
