' Stand-in for the BoAAAChargesCode table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class BoAAAChargesCodeDataTable
            Inherits FendarenDataTable(Of BoAAAChargesCodeRow)

            Public Sub New()
                ' Table name followed by column name/type pairs: Description and qChargesType,
                ' both String.
                MyBase.New("BoAAAChargesCode", "Description", GetType(String), "qChargesType", GetType(String))
            End Sub

            Public Function NewBoAAAChargesCodeRow() As BoAAAChargesCodeRow
                ' Follows the same detached-row rule as the other New...Row methods: the row is
                ' outside the table until it is added.
                Return CType(NewRow(), BoAAAChargesCodeRow)
            End Function
        End Class

        Public Class BoAAAChargesCodeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    ' Setting through the DataRow indexer checks the value against the String
                    ' column and turns an Unchanged row into Modified.
                    Me("Description") = value
                End Set
            End Property

            Public Property qChargesType As String
                Get
                    Return GetValue(Of String)("qChargesType")
                End Get
                Set(ByVal value As String)
                    ' This uses the same indexer path, so an unknown column name would throw
                    ' ArgumentException at run time.
                    Me("qChargesType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
