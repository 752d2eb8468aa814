' Stand-in for the aaAAAIssuerSdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Typed table of issuer records. It has no primary key, so two rows may carry the same
        ''' qIssuerCode.
        ''' </summary>
        Public Class aaAAAIssuerSdfDataTable
            Inherits FendarenDataTable(Of aaAAAIssuerSdfRow)

            Public Sub New()
                ' Eight name and type pairs follow the table name. qRank, Rating and
                ' ShareholdersFund are all String, so ranking or summing them needs conversion by
                ' the caller. The names must match the property keys below.
                MyBase.New("aaAAAIssuerSdf", "IssuerName", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qIssuerCode", GetType(String), "qIssuerGrpCode", GetType(String), "qRank", GetType(String), "Rating", GetType(String), "ShareholdersFund", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to aaAAAIssuerSdfRow. The row stays outside the table
            ''' until a caller adds it.
            ''' </summary>
            Public Function NewaaAAAIssuerSdfRow() As aaAAAIssuerSdfRow
                Return CType(NewRow(), aaAAAIssuerSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row: each property reads via GetValue(Of T) and writes via the indexer, using the
        ''' column name string.
        ''' </summary>
        Public Class aaAAAIssuerSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor; callers outside this assembly obtain rows from
            ''' NewaaAAAIssuerSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property IssuerName As String
                Get
                    Return GetValue(Of String)("IssuerName")
                End Get
                Set(ByVal value As String)
                    Me("IssuerName") = value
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

            Public Property qIssuerCode As String
                Get
                    Return GetValue(Of String)("qIssuerCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The group code is a plain String column. Nothing in this table ties it to another
            ''' row's qIssuerCode.
            ''' </summary>
            Public Property qIssuerGrpCode As String
                Get
                    Return GetValue(Of String)("qIssuerGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerGrpCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qRank is text, so ordering by it compares characters: "10" sorts before "9".
            ''' </summary>
            Public Property qRank As String
                Get
                    Return GetValue(Of String)("qRank")
                End Get
                Set(ByVal value As String)
                    Me("qRank") = value
                End Set
            End Property

            Public Property Rating As String
                Get
                    Return GetValue(Of String)("Rating")
                End Get
                Set(ByVal value As String)
                    Me("Rating") = value
                End Set
            End Property

            ''' <summary>
            ''' The value is kept as text in the String column, with no numeric parsing on get or
            ''' set.
            ''' </summary>
            Public Property ShareholdersFund As String
                Get
                    Return GetValue(Of String)("ShareholdersFund")
                End Get
                Set(ByVal value As String)
                    Me("ShareholdersFund") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
