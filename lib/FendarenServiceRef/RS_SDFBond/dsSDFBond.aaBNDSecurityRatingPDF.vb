' Stand-in for the aaBNDSecurityRatingPDF table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Typed table with seven columns and no primary key, so it has no Find method. Rows are
        ''' located by scanning Rows or with Select.
        ''' </summary>
        Public Class aaBNDSecurityRatingPDFDataTable
            Inherits FendarenDataTable(Of aaBNDSecurityRatingPDFRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. qRank is Double here but
                ' Int32 in aaBndRatingPdf and String in viewaaBNDSecuritySDF, so copying ranks
                ' between them needs a conversion.
                MyBase.New("aaBNDSecurityRatingPDF", "Agency", GetType(String), "HistoryDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qRank", GetType(Double), "qStockCode", GetType(String), "Rating", GetType(String))
            End Sub

            Public Function NewaaBNDSecurityRatingPDFRow() As aaBNDSecurityRatingPDFRow
                ' Returns a detached row; it becomes part of the table only after Rows.Add.
                Return CType(NewRow(), aaBNDSecurityRatingPDFRow)
            End Function
        End Class

        Public Class aaBNDSecurityRatingPDFRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so only this assembly builds rows, from the DataRowBuilder that the table's
            ''' NewRow supplies.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Agency As String
                Get
                    ' Each getter reads by column name through GetValue(Of T), and each setter
                    ' writes through the DataRow indexer. The name string must be a declared
                    ' column, because an unknown name makes the indexer throw ArgumentException.
                    Return GetValue(Of String)("Agency")
                End Get
                Set(ByVal value As String)
                    Me("Agency") = value
                End Set
            End Property

            Public Property HistoryDate As Date
                Get
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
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

            Public Property qRank As Double
                Get
                    ' The Double type argument matches the column's declared Double type; keep the
                    ' two in step if either changes.
                    Return GetValue(Of Double)("qRank")
                End Get
                Set(ByVal value As Double)
                    Me("qRank") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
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
        End Class

    End Class
End Namespace
