' Stand-in for the aaAAAGSTClientSdf table of the typed dataset DsProGenGST (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenGST

        ''' <summary>
        ''' Typed table whose schema comes only from the name/type pairs passed to the base
        ''' constructor; the row properties below look up those columns by the same string names.
        ''' </summary>
        Public Class aaAAAGSTClientSdfDataTable
            Inherits FendarenDataTable(Of aaAAAGSTClientSdfRow)

            Public Sub New()
                ' Table name first, then seven alternating column name/type pairs, and breaking
                ' the alternation shifts every later pair. GSTRegoDate and KeyInDate are DateTime
                ' to match the Date properties of the row; the other five are String.
                MyBase.New("aaAAAGSTClientSdf", "ContactPerson", GetType(String), "GSTNo", GetType(String), "GSTRegoDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qClientCode", GetType(String), "qClientType", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the untyped NewRow result, which throws InvalidCastException if the row built
            ''' is not an aaAAAGSTClientSdfRow. As with DataTable.NewRow, the row belongs to no Rows
            ''' collection until it is added.
            ''' </summary>
            Public Function NewaaAAAGSTClientSdfRow() As aaAAAGSTClientSdfRow
                Return CType(NewRow(), aaAAAGSTClientSdfRow)
            End Function
        End Class

        Public Class aaAAAGSTClientSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so only code in this assembly can construct a row directly from a
            ''' DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ContactPerson As String
                Get
                    Return GetValue(Of String)("ContactPerson")
                End Get
                Set(ByVal value As String)
                    ' Each setter key must equal the column name given in the table constructor; a
                    ' name the table lacks makes the DataRow indexer throw ArgumentException at
                    ' run time, not at compile time.
                    Me("ContactPerson") = value
                End Set
            End Property

            Public Property GSTNo As String
                Get
                    Return GetValue(Of String)("GSTNo")
                End Get
                Set(ByVal value As String)
                    Me("GSTNo") = value
                End Set
            End Property

            Public Property GSTRegoDate As Date
                Get
                    Return GetValue(Of Date)("GSTRegoDate")
                End Get
                Set(ByVal value As Date)
                    Me("GSTRegoDate") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qClientCode As String
                Get
                    Return GetValue(Of String)("qClientCode")
                End Get
                Set(ByVal value As String)
                    Me("qClientCode") = value
                End Set
            End Property

            Public Property qClientType As String
                Get
                    Return GetValue(Of String)("qClientType")
                End Get
                Set(ByVal value As String)
                    Me("qClientType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
