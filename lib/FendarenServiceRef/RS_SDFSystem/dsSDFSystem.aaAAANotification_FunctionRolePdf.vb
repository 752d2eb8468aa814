' Stand-in for the aaAAANotification_FunctionRolePdf table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class aaAAANotification_FunctionRolePdfDataTable
            Inherits FendarenDataTable(Of aaAAANotification_FunctionRolePdfRow)

            Public Sub New()
                ' Two String columns, qFunction and qRoleID, each with a typed property on the row
                ' class.
                MyBase.New("aaAAANotification_FunctionRolePdf", "qFunction", GetType(String), "qRoleID", GetType(String))
            End Sub

            Public Function NewaaAAANotification_FunctionRolePdfRow() As aaAAANotification_FunctionRolePdfRow
                ' Detached on return; add the row to Rows before passing the table to
                ' UpdateaaAAANotification_FunctionRolePdf.
                Return CType(NewRow(), aaAAANotification_FunctionRolePdfRow)
            End Function
        End Class

        Public Class aaAAANotification_FunctionRolePdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor; the DataRowBuilder comes only from the table when it creates a
            ''' row.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qFunction As String
                Get
                    Return GetValue(Of String)("qFunction")
                End Get
                Set(ByVal value As String)
                    ' Assignment goes through the indexer, so it raises the table's column-change
                    ' events and marks an Unchanged row Modified.
                    Me("qFunction") = value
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
