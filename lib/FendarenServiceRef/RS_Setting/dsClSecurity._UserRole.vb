' Stand-in for the _UserRole table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds two String columns, qRoleID and Description, keyed on qRoleID.
        ''' </summary>
        Public Class _UserRoleDataTable
            Inherits FendarenDataTable(Of _UserRoleRow)

            Public Sub New()
                MyBase.New("_UserRole", "qRoleID", GetType(String), "Description", GetType(String))
                ' Keying on qRoleID means each role id appears once in the table, while the same
                ' Description may repeat.
                SetPrimaryKey("qRoleID")
            End Sub

            Public Function New_UserRoleRow() As _UserRoleRow
                Return CType(NewRow(), _UserRoleRow)
            End Function
        End Class

        Public Class _UserRoleRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The same column name appears in _User_RolePermission and _User_UserRole. No relation
            ''' to them is declared here.
            ''' </summary>
            Public Property qRoleID As String
                Get
                    Return GetValue(Of String)("qRoleID")
                End Get
                Set(ByVal value As String)
                    Me("qRoleID") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
