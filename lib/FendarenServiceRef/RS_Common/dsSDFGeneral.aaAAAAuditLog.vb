' Stand-in for the aaAAAAuditLog table of the typed dataset dsSDFGeneral (RS_Common service reference).
Namespace RS_Common
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table returned by three ICommonService audit-log operations. It declares two
        ''' columns, ActionDate and StatementValues, and each has a typed row property.
        ''' </summary>
        Public Class aaAAAAuditLogDataTable
            Inherits FendarenDataTable(Of aaAAAAuditLogRow)

            Public Sub New()
                ' Name/type pairs follow the table name; ActionDate uses GetType(DateTime), the
                ' same type the row's Date property reads.
                MyBase.New("aaAAAAuditLog", "ActionDate", GetType(DateTime), "StatementValues", GetType(String))
            End Sub

            Public Function NewaaAAAAuditLogRow() As aaAAAAuditLogRow
                Return CType(NewRow(), aaAAAAuditLogRow)
            End Function
        End Class

        Public Class aaAAAAuditLogRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ActionDate As Date
                Get
                    Return GetValue(Of Date)("ActionDate")
                End Get
                Set(ByVal value As Date)
                    Me("ActionDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The getter passes this literal to GetValue(Of String); it must stay equal to the
            ''' second column name given in the constructor.
            ''' </summary>
            Public Property StatementValues As String
                Get
                    Return GetValue(Of String)("StatementValues")
                End Get
                Set(ByVal value As String)
                    Me("StatementValues") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
