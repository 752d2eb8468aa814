' Stand-in for the _UserPermission table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds two String columns, qItemID and ItemName, keyed on qItemID.
        ''' </summary>
        Public Class _UserPermissionDataTable
            Inherits FendarenDataTable(Of _UserPermissionRow)

            Public Sub New()
                MyBase.New("_UserPermission", "qItemID", GetType(String), "ItemName", GetType(String))
                ' Keyed on qItemID alone, so each item appears once in the table, though an
                ' ItemName may repeat.
                SetPrimaryKey("qItemID")
            End Sub

            ''' <summary>
            ''' Returns a detached row that is only checked against the key once it is added.
            ''' </summary>
            Public Function New_UserPermissionRow() As _UserPermissionRow
                Return CType(NewRow(), _UserPermissionRow)
            End Function
        End Class

        Public Class _UserPermissionRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The same column name appears in _User_RolePermission and _User_DashBoard. No
            ''' relation to them is declared here.
            ''' </summary>
            Public Property qItemID As String
                Get
                    Return GetValue(Of String)("qItemID")
                End Get
                Set(ByVal value As String)
                    Me("qItemID") = value
                End Set
            End Property

            Public Property ItemName As String
                Get
                    Return GetValue(Of String)("ItemName")
                End Get
                Set(ByVal value As String)
                    Me("ItemName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
