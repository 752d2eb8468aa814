' Stand-in for the application server's role permissions: _User_UserRole rows give a user roles, _User_RolePermission rows give a role items.
''' <summary>The items (buttons, screens) a user's roles are granted.</summary>
Public Module Permissions

    ''' <summary>The (qFormName, qItemID) rows granted to the user's roles; a row without qFormName counts for every form.</summary>
    Public Function Granted(ByVal userId As String) As IEnumerable(Of DataRow)
        Dim roles As String() = Store.Table("_User_UserRole").Rows.Cast(Of DataRow).Where(Function(r) Store.Matches(r, {"U_ID", userId})).Select(Function(r) Store.Text(r("qRoleID"))).ToArray()
        Return Store.Table("_User_RolePermission").Rows.Cast(Of DataRow).Where(Function(r) r.Table.Columns.Contains("qRoleID") AndAlso roles.Any(Function(role) Store.Same(r("qRoleID"), role))).ToArray()
    End Function

    Public Function HasItem(ByVal userId As String, ByVal itemId As String) As Boolean
        Return Granted(userId).Any(Function(r) Store.Same(r("qItemID"), itemId))
    End Function

    Public Function HasRole(ByVal userId As String, ByVal roleId As String) As Boolean
        Return Store.Table("_User_UserRole").Rows.Cast(Of DataRow).Any(Function(r) Store.Matches(r, {"U_ID", userId, "qRoleID", roleId}))
    End Function

    ''' <summary>Fills the result with the user's granted items of the form (U_ID, qRoleID, qFormName, qItemID).</summary>
    Public Function FormItems(Of T As DataTable)(ByVal result As T, ByVal userId As String, ByVal formName As String) As T
        For Each grant As DataRow In Granted(userId)
            Dim form As Object = If(grant.Table.Columns.Contains("qFormName"), grant("qFormName"), DBNull.Value)
            If Not IsDBNull(form) AndAlso Not Store.Same(form, formName) Then Continue For
            Dim row As DataRow = result.NewRow()
            For Each column As DataColumn In result.Columns
                If column.ColumnName = "U_ID" Then
                    row(column) = userId
                ElseIf column.ColumnName = "qFormName" Then
                    row(column) = formName
                ElseIf grant.Table.Columns.Contains(column.ColumnName) Then
                    row(column) = Store.ToType(grant(column.ColumnName), column.DataType)
                End If
            Next
            result.Rows.Add(row)
        Next
        result.AcceptChanges()
        Return result
    End Function

End Module
