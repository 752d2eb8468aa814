' Stand-in for the _User table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds one row per U_ID with eighteen columns: six String, four DateTime, seven Boolean
        ''' and one Int32. The typed properties below read and write them by name.
        ''' </summary>
        Public Class _UserDataTable
            Inherits FendarenDataTable(Of _UserRow)

            Public Sub New()
                ' After the table name the arguments go in pairs, column name then type, so each
                ' name must stay next to its type. Every property in _UserRow indexes the row by
                ' one of these names, and the DataRow indexer throws ArgumentException for a name
                ' not registered here. Renaming a column therefore means changing both this call
                ' and the matching property. Its property type must also match, for example Date
                ' for DateTime and Integer for Int32.
                MyBase.New("_User", "U_ID", GetType(String), "Password", GetType(String), "FirstName", GetType(String), "LastName", GetType(String), "Email", GetType(String), "MobilePhone", GetType(String), "StartDate", GetType(DateTime), "EndDate", GetType(DateTime), "Active", GetType(Boolean), "Locked", GetType(Boolean), "LoggedOn", GetType(Boolean), "PasswordExpiry", GetType(Boolean), "Suspend", GetType(Boolean), "Dormant", GetType(Boolean), "Reset", GetType(Boolean), "LastLogin", GetType(DateTime), "LastPasswordChange", GetType(DateTime), "WrongPasswordCount", GetType(Int32))
                ' Runs after the columns exist, so the name U_ID can be found. U_ID also appears
                ' as a plain column in _UserAuthenticationLog, _UserPasswordHst, _User_DashBoard,
                ' _User_UserFundGrp and _User_UserRole, but no relation between those tables is
                ' declared in this dataset.
                SetPrimaryKey("U_ID")
            End Sub

            ''' <summary>
            ''' Returns a new detached row typed as _UserRow. The caller fills it and adds it to the
            ''' table, and only then does the key on U_ID apply to it.
            ''' </summary>
            Public Function New_UserRow() As _UserRow
                Return CType(NewRow(), _UserRow)
            End Function
        End Class

        Public Class _UserRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and DataRowBuilder comes only from the table, so code outside this assembly
            ''' gets _UserRow instances through New_UserRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This is the key column, so two rows held in the table can't share a U_ID. Changing
            ''' it on an attached row changes which key the row is found under.
            ''' </summary>
            Public Property U_ID As String
                Get
                    Return GetValue(Of String)("U_ID")
                End Get
                Set(ByVal value As String)
                    Me("U_ID") = value
                End Set
            End Property

            ''' <summary>
            ''' Stores and returns the string exactly as given. The Password column in
            ''' _UserPasswordHst has the same name and type, but nothing here copies values between
            ''' them.
            ''' </summary>
            Public Property Password As String
                Get
                    Return GetValue(Of String)("Password")
                End Get
                Set(ByVal value As String)
                    Me("Password") = value
                End Set
            End Property

            Public Property FirstName As String
                Get
                    Return GetValue(Of String)("FirstName")
                End Get
                Set(ByVal value As String)
                    Me("FirstName") = value
                End Set
            End Property

            Public Property LastName As String
                Get
                    Return GetValue(Of String)("LastName")
                End Get
                Set(ByVal value As String)
                    Me("LastName") = value
                End Set
            End Property

            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            Public Property MobilePhone As String
                Get
                    Return GetValue(Of String)("MobilePhone")
                End Get
                Set(ByVal value As String)
                    Me("MobilePhone") = value
                End Set
            End Property

            ''' <summary>
            ''' StartDate and EndDate are separate DateTime columns. Nothing in this class checks
            ''' that EndDate falls after StartDate.
            ''' </summary>
            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property

            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    Me("EndDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Active and the six Boolean flags after it (Locked, LoggedOn, PasswordExpiry,
            ''' Suspend, Dormant, Reset) are independent columns. No code here keeps any two of them
            ''' consistent with each other.
            ''' </summary>
            Public Property Active As Boolean
                Get
                    Return GetValue(Of Boolean)("Active")
                End Get
                Set(ByVal value As Boolean)
                    Me("Active") = value
                End Set
            End Property

            Public Property Locked As Boolean
                Get
                    Return GetValue(Of Boolean)("Locked")
                End Get
                Set(ByVal value As Boolean)
                    Me("Locked") = value
                End Set
            End Property

            Public Property LoggedOn As Boolean
                Get
                    Return GetValue(Of Boolean)("LoggedOn")
                End Get
                Set(ByVal value As Boolean)
                    Me("LoggedOn") = value
                End Set
            End Property

            Public Property PasswordExpiry As Boolean
                Get
                    Return GetValue(Of Boolean)("PasswordExpiry")
                End Get
                Set(ByVal value As Boolean)
                    Me("PasswordExpiry") = value
                End Set
            End Property

            Public Property Suspend As Boolean
                Get
                    Return GetValue(Of Boolean)("Suspend")
                End Get
                Set(ByVal value As Boolean)
                    Me("Suspend") = value
                End Set
            End Property

            Public Property Dormant As Boolean
                Get
                    Return GetValue(Of Boolean)("Dormant")
                End Get
                Set(ByVal value As Boolean)
                    Me("Dormant") = value
                End Set
            End Property

            Public Property Reset As Boolean
                Get
                    Return GetValue(Of Boolean)("Reset")
                End Get
                Set(ByVal value As Boolean)
                    Me("Reset") = value
                End Set
            End Property

            ''' <summary>
            ''' Like the other Date properties, this maps straight onto a DateTime column. Setting
            ''' it changes only this row, not _UserAuthenticationLog.
            ''' </summary>
            Public Property LastLogin As Date
                Get
                    Return GetValue(Of Date)("LastLogin")
                End Get
                Set(ByVal value As Date)
                    Me("LastLogin") = value
                End Set
            End Property

            Public Property LastPasswordChange As Date
                Get
                    Return GetValue(Of Date)("LastPasswordChange")
                End Get
                Set(ByVal value As Date)
                    Me("LastPasswordChange") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer here is the Int32 column type from the constructor. The setter accepts any
            ''' Integer, including zero and negative values, because this class applies no range
            ''' check.
            ''' </summary>
            Public Property WrongPasswordCount As Integer
                Get
                    Return GetValue(Of Integer)("WrongPasswordCount")
                End Get
                Set(ByVal value As Integer)
                    Me("WrongPasswordCount") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
