' Stand-in for the v_UserRolePermission table of the typed dataset dsClSecurity (RS_Security service reference).
Namespace RS_Security
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Four String columns: U_ID, qRoleID, qFormName and qItemID. This is the table type
        ''' ISecurityService.GetUserFormPermission returns.
        ''' </summary>
        Public Class v_UserRolePermissionDataTable
            Inherits FendarenDataTable(Of v_UserRolePermissionRow)

            Public Sub New()
                MyBase.New("v_UserRolePermission", "U_ID", GetType(String), "qRoleID", GetType(String), "qFormName", GetType(String), "qItemID", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row carrying the four columns. Add it with Rows.Add. The CType
            ''' throws InvalidCastException if NewRow gives another row type.
            ''' </summary>
            Public Function Newv_UserRolePermissionRow() As v_UserRolePermissionRow
                Return CType(NewRow(), v_UserRolePermissionRow)
            End Function
        End Class

        Public Class v_UserRolePermissionRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Reachable only through the table's row factory, since nothing else can supply a
            ''' DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property U_ID As String
                Get
                    ' Reads by the literal column name. It must stay identical to the name passed
                    ' in the table constructor, or the lookup fails at run time.
                    Return GetValue(Of String)("U_ID")
                End Get
                Set(ByVal value As String)
                    Me("U_ID") = value
                End Set
            End Property

            Public Property qRoleID As String
                Get
                    Return GetValue(Of String)("qRoleID")
                End Get
                Set(ByVal value As String)
                    Me("qRoleID") = value
                End Set
            End Property

            Public Property qFormName As String
                Get
                    Return GetValue(Of String)("qFormName")
                End Get
                Set(ByVal value As String)
                    Me("qFormName") = value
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
