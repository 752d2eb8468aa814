' Stand-in for the _User_UserRole table of the typed dataset dsClSecurity (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Holds U_ID and qRoleID, both String, one row per assignment of a role to a user.
        ''' </summary>
        Public Class _User_UserRoleDataTable
            Inherits FendarenDataTable(Of _User_UserRoleRow)

            Public Sub New()
                MyBase.New("_User_UserRole", "U_ID", GetType(String), "qRoleID", GetType(String))
                ' Both columns form the key, so a user may hold many roles and a role many users.
                ' Each pairing can appear only once.
                SetPrimaryKey("U_ID", "qRoleID")
            End Sub

            ''' <summary>
            ''' Returns a detached typed row, which is checked against the key once it is added.
            ''' </summary>
            Public Function New_User_UserRoleRow() As _User_UserRoleRow
                Return CType(NewRow(), _User_UserRoleRow)
            End Function
        End Class

        Public Class _User_UserRoleRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Matches _User.U_ID by name and type only. No foreign key is declared here.
            ''' </summary>
            Public Property U_ID As String
                Get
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
        End Class

    End Class
End Namespace
