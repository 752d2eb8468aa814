' Stand-in for the _User_Role_ReportPermission_GetData table of the typed dataset dsClSecurity (RS_Security service reference).
Namespace RS_Security
    Partial Public Class dsClSecurity

        ''' <summary>
        ''' Six columns: qRoleID, ReportType, qRepID, RepDesc and ParentId as String, and IsAllowed
        ''' as Boolean. ReportType and ParentId have no typed property on the row, so read them
        ''' through the indexer, for example row("ParentId").
        ''' </summary>
        Public Class _User_Role_ReportPermission_GetDataDataTable
            Inherits FendarenDataTable(Of _User_Role_ReportPermission_GetDataRow)

            Public Sub New()
                MyBase.New("_User_Role_ReportPermission_GetData", "qRoleID", GetType(String), "ReportType", GetType(String), "qRepID", GetType(String), "RepDesc", GetType(String), "ParentId", GetType(String), "IsAllowed", GetType(Boolean))
            End Sub

            ''' <summary>
            ''' Produces a detached row with all six columns, which goes into Rows only via
            ''' Rows.Add. The CType throws InvalidCastException if NewRow returns another row type.
            ''' </summary>
            Public Function New_User_Role_ReportPermission_GetDataRow() As _User_Role_ReportPermission_GetDataRow
                Return CType(NewRow(), _User_Role_ReportPermission_GetDataRow)
            End Function
        End Class

        Public Class _User_Role_ReportPermission_GetDataRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' A DataRowBuilder is only supplied by the DataTable itself, so rows of this type come
            ''' from NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qRoleID As String
                Get
                    Return GetValue(Of String)("qRoleID")
                End Get
                Set(ByVal value As String)
                    Me("qRoleID") = value
                End Set
            End Property

            Public Property qRepID As String
                Get
                    Return GetValue(Of String)("qRepID")
                End Get
                Set(ByVal value As String)
                    Me("qRepID") = value
                End Set
            End Property

            Public Property RepDesc As String
                Get
                    Return GetValue(Of String)("RepDesc")
                End Get
                Set(ByVal value As String)
                    Me("RepDesc") = value
                End Set
            End Property

            Public Property IsAllowed As Boolean
                Get
                    ' The type argument matches the Boolean column type given in the table
                    ' constructor. Change both together, or reads of this property break at run
                    ' time.
                    Return GetValue(Of Boolean)("IsAllowed")
                End Get
                Set(ByVal value As Boolean)
                    ' The Boolean is boxed into the DataRow indexer under the column name, which
                    ' must exist in the table or ArgumentException is thrown.
                    Me("IsAllowed") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
