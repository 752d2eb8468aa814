' Stand-in for the aaBndRatingPdf table of the typed dataset dsSDFBond (RS_SDFBond service reference).
Namespace RS_SDFBond
    Partial Public Class dsSDFBond

        ''' <summary>
        ''' Six-column table with no key. Unlike the other tables here, it has AddaaBndRatingPdfRow,
        ''' so a row from NewaaBndRatingPdfRow can be filled and attached in two calls.
        ''' </summary>
        Public Class aaBndRatingPdfDataTable
            Inherits FendarenDataTable(Of aaBndRatingPdfRow)

            Public Sub New()
                ' The table name comes first, then name and type pairs. qRank is Int32 here,
                ' against Double in aaBNDSecurityRatingPDF.
                MyBase.New("aaBndRatingPdf", "Agency", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qRank", GetType(Int32), "Rating", GetType(String), "RatingStd", GetType(String))
            End Sub

            Public Function NewaaBndRatingPdfRow() As aaBndRatingPdfRow
                ' Returns a detached row; fill it before passing it to AddaaBndRatingPdfRow.
                Return CType(NewRow(), aaBndRatingPdfRow)
            End Function

            Public Sub AddaaBndRatingPdfRow(ByVal row As aaBndRatingPdfRow)
                ' Rows.Add throws ArgumentNullException for Nothing. It throws ArgumentException
                ' for a row already in this table or built by another table.
                Rows.Add(row)
            End Sub
        End Class

        Public Class aaBndRatingPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Friend, so only this assembly builds rows, through the table's NewRow.
                MyBase.New(builder)
            End Sub

            Public Property Agency As String
                Get
                    Return GetValue(Of String)("Agency")
                End Get
                Set(ByVal value As String)
                    Me("Agency") = value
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

            Public Property qRank As Integer
                Get
                    ' The Integer type argument matches the Int32 column. Ranks copied from a
                    ' Double qRank must be converted, and CInt rounds half to even, so 2.5 becomes
                    ' 2 and 3.5 becomes 4.
                    Return GetValue(Of Integer)("qRank")
                End Get
                Set(ByVal value As Integer)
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

            Public Property RatingStd As String
                Get
                    Return GetValue(Of String)("RatingStd")
                End Get
                Set(ByVal value As String)
                    Me("RatingStd") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
