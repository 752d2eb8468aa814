' Stand-in for the aaAAAAuditLog table of the typed dataset dsSDFGeneral (RS_Setting service reference).
Namespace RS_Setting
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table for aaAAAAuditLog. Rows come from NewaaAAAAuditLogRow and expose U_ID,
        ''' TableName and KeyInDate as properties.
        ''' </summary>
        Public Class aaAAAAuditLogDataTable
            Inherits FendarenDataTable(Of aaAAAAuditLogRow)

            Public Sub New()
                ' There are three columns and no SetPrimaryKey call. The same U_ID and TableName
                ' pair may therefore appear in many rows, each told apart only by its KeyInDate.
                MyBase.New("aaAAAAuditLog", "U_ID", GetType(String), "TableName", GetType(String), "KeyInDate", GetType(DateTime))
            End Sub

            Public Function NewaaAAAAuditLogRow() As aaAAAAuditLogRow
                ' This throws InvalidCastException if NewRow yields anything other than an
                ' aaAAAAuditLogRow.
                Return CType(NewRow(), aaAAAAuditLogRow)
            End Function
        End Class

        Public Class aaAAAAuditLogRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' U_ID and TableName are plain strings. A misspelt column name in these accessors
            ''' fails only when the accessor runs.
            ''' </summary>
            Public Property U_ID As String
                Get
                    Return GetValue(Of String)("U_ID")
                End Get
                Set(ByVal value As String)
                    Me("U_ID") = value
                End Set
            End Property

            Public Property TableName As String
                Get
                    Return GetValue(Of String)("TableName")
                End Get
                Set(ByVal value As String)
                    Me("TableName") = value
                End Set
            End Property

            ''' <summary>
            ''' This Date property maps onto the DateTime column, the same .NET type, so no
            ''' conversion happens on either side.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
