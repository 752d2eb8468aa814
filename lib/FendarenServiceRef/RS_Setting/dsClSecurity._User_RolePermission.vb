' Stand-in for the _User_RolePermission table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds qRoleID and qItemID, both String, as one row per pairing.
        ''' </summary>
        Public Class _User_RolePermissionDataTable
            Inherits FendarenDataTable(Of _User_RolePermissionRow)

            Public Sub New()
                MyBase.New("_User_RolePermission", "qRoleID", GetType(String), "qItemID", GetType(String))
                ' Both columns together form the key, so a role may list many items and an item
                ' may belong to many roles. The same pair can appear only once.
                SetPrimaryKey("qRoleID", "qItemID")
            End Sub

            ''' <summary>
            ''' Returns a detached typed row, which is checked against the two-column key only when
            ''' added.
            ''' </summary>
            Public Function New_User_RolePermissionRow() As _User_RolePermissionRow
                Return CType(NewRow(), _User_RolePermissionRow)
            End Function
        End Class

        Public Class _User_RolePermissionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Shares its name with the key of _UserRole and the qRoleID column of _User_UserRole.
            ''' No relation to them is declared here.
            ''' </summary>
            Public Property qRoleID As String
                Get
                    Return GetValue(Of String)("qRoleID")
                End Get
                Set(ByVal value As String)
                    Me("qRoleID") = value
                End Set
            End Property

            Public Property qItemID As String
                Get
                    Return GetValue(Of String)("qItemID")
                End Get
                Set(ByVal value As String)
                    Me("qItemID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
