' Stand-in for the application server's sign-in: the user and password checked against the store's _User rows.
''' <summary>
''' Answers SecurityService.Authentication with the result code the client reads: 0 unknown user
''' or wrong password, 2 locked, 3 inactive, 4 past its end date, 12 suspended, 11 dormant,
''' 9 must change password (reset), 1 signed in (logged as a Login event). No licence or activation check is made.
''' </summary>
Public Module SignIn

    Public Function Authenticate(ByVal authentication As String, ByVal ipAddress As String, ByVal machineName As String, ByRef failMessage As String) As Integer
        failMessage = ""
        Dim parts As String()
        Try
            parts = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(authentication)).Split(New Char() {ControlChars.Tab}, 2)
        Catch ex As FormatException
            Return 0
        End Try
        Dim userId As String = parts(0).Trim()
        Dim password As String = If(parts.Length > 1, parts(1), "")
        SyncLock Store.Table("_User")
            Dim users As DataTable = Store.Table("_User")
            Dim user As DataRow = users.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) Store.Matches(r, {"U_ID", userId}))
            If user Is Nothing Then Return 0
            If Flag(user, "Locked") Then Return 2
            If Not Store.Same(user("Password"), Crypto.Encrypt(password, CStr(user("U_ID")))) Then
                Store.Save(Changed(user, "WrongPasswordCount", Value(Of Integer)(user, "WrongPasswordCount") + 1))
                Return 0
            End If
            If users.Columns.Contains("Active") AndAlso Not Flag(user, "Active") Then Return 3
            If users.Columns.Contains("EndDate") AndAlso Not IsDBNull(user("EndDate")) AndAlso Value(Of Date)(user, "EndDate") < Date.Today Then Return 4
            If Flag(user, "Suspend") Then Return 12
            If Flag(user, "Dormant") Then Return 11
            If Flag(user, "Reset") Then Return 9
            Store.Save(Changed(user, "LastLogin", Date.Now, "LoggedOn", True, "WrongPasswordCount", 0))
            Store.Insert("_UserAuthenticationLog", "qAutEvent_ID", Store.NextNo("AUT"), "U_ID", user("U_ID"), "Event_Time", Date.Now, "Event_Type", "Login", "Event_Details", "Login successfully at " & ipAddress & " (" & machineName & ")", "IP_Address", ipAddress, "Machine_Name", machineName)
            Return 1
        End SyncLock
    End Function

    ''' <summary>
    ''' The user of the last sign-in answered ("" before any): the stand-in's caller where an operation names none,
    ''' as the server knows its caller by the session.
    ''' </summary>
    Public Function SignedInUser() As String
        Dim logins As DataRow() = Store.Table("_UserAuthenticationLog").Select().Where(Function(r) Store.Matches(r, {"Event_Type", "Login"})).ToArray()
        Return If(Store.Text(logins.OrderByDescending(Function(r) CDate(Store.ToType(r("Event_Time"), GetType(Date)))).Select(Function(r) r("U_ID")).FirstOrDefault()), "")
    End Function

    Private Function Flag(ByVal row As DataRow, ByVal column As String) As Boolean
        Return row.Table.Columns.Contains(column) AndAlso Not IsDBNull(row(column)) AndAlso CBool(Store.ToType(row(column), GetType(Boolean)))
    End Function

    Private Function Value(Of T)(ByVal row As DataRow, ByVal column As String) As T
        If Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return Nothing
        Return CType(Store.ToType(row(column), GetType(T)), T)
    End Function

    ''' <summary>A one-row table of the user's key and the changed columns, as an update sends it.</summary>
    Private Function Changed(ByVal user As DataRow, ByVal ParamArray columnValues() As Object) As DataTable
        Dim table As New DataTable("_User")
        table.Columns.Add("U_ID", GetType(String))
        For i As Integer = 0 To columnValues.Length - 2 Step 2
            table.Columns.Add(CStr(columnValues(i)), columnValues(i + 1).GetType())
        Next
        table.PrimaryKey = {table.Columns("U_ID")}
        Dim row As DataRow = table.Rows.Add(user("U_ID"))
        row.AcceptChanges()
        For i As Integer = 0 To columnValues.Length - 2 Step 2
            row(CStr(columnValues(i))) = columnValues(i + 1)
        Next
        Return table
    End Function

End Module
