' Stand-in for the aaAAAAuditLog table of the typed dataset dsSDFGeneral (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Three columns: ActionDate as DateTime, plus StatementValues and TableName as strings.
        ''' </summary>
        Public Class aaAAAAuditLogDataTable
            Inherits FendarenDataTable(Of aaAAAAuditLogRow)

            Public Sub New()
                MyBase.New("aaAAAAuditLog", "ActionDate", GetType(DateTime), "StatementValues", GetType(String), "TableName", GetType(String))
            End Sub

            Public Function NewaaAAAAuditLogRow() As aaAAAAuditLogRow
                ' The cast needs NewRow to produce an aaAAAAuditLogRow, or CType throws
                ' InvalidCastException. The returned row is still detached.
                Return CType(NewRow(), aaAAAAuditLogRow)
            End Function
        End Class

        Public Class aaAAAAuditLogRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
