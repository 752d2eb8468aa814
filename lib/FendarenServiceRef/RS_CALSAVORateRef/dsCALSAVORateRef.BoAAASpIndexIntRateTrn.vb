' Stand-in for the BoAAASpIndexIntRateTrn table of the typed dataset dsCALSAVORateRef (RS_CALSAVORateRef service reference).
Namespace RS_CALSAVORateRef
    Partial Public Class dsCALSAVORateRef

        ''' <summary>
        ''' Typed table with Rate (Decimal), ValueDate (DateTime) and qIndexBenchmark (String).
        ''' UpdateBoAAASpIndexIntRateTrn sends a whole table of these rows to the service.
        ''' </summary>
        Public Class BoAAASpIndexIntRateTrnDataTable
            Inherits FendarenDataTable(Of BoAAASpIndexIntRateTrnRow)

            Public Sub New()
                MyBase.New("BoAAASpIndexIntRateTrn", "Rate", GetType(Decimal), "ValueDate", GetType(DateTime), "qIndexBenchmark", GetType(String))
            End Sub

            ''' <summary>
            ''' Creates a detached row, which becomes part of the table only through
            ''' AddBoAAASpIndexIntRateTrnRow or Rows.Add.
            ''' </summary>
            Public Function NewBoAAASpIndexIntRateTrnRow() As BoAAASpIndexIntRateTrnRow
                Return CType(NewRow(), BoAAASpIndexIntRateTrnRow)
            End Function

            ''' <summary>
            ''' Rows.Add throws ArgumentException if the row is already in this table or belongs to
            ''' another table, so create rows with NewBoAAASpIndexIntRateTrnRow on this same table.
            ''' </summary>
            Public Sub AddBoAAASpIndexIntRateTrnRow(ByVal row As BoAAASpIndexIntRateTrnRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class BoAAASpIndexIntRateTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("Rate") = value
                End Set
            End Property

            ''' <summary>
            ''' Date in VB and DateTime in the column are the same type, so no conversion happens on
            ''' get or set.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            Public Property qIndexBenchmark As String
                Get
                    Return GetValue(Of String)("qIndexBenchmark")
                End Get
                Set(ByVal value As String)
                    Me("qIndexBenchmark") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
