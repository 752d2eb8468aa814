' Stand-in for the FoAAAUploadSourceIDSdf table of the typed dataset DsProGenFo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' GetSourceIDTable returns this single-column table.
        ''' </summary>
        Public Class FoAAAUploadSourceIDSdfDataTable
            Inherits FendarenDataTable(Of FoAAAUploadSourceIDSdfRow)

            Public Sub New()
                ' The table has one column, a String named qSourceID, given as a single name/type
                ' pair after the table name.
                MyBase.New("FoAAAUploadSourceIDSdf", "qSourceID", GetType(String))
            End Sub

            Public Function NewFoAAAUploadSourceIDSdfRow() As FoAAAUploadSourceIDSdfRow
                Return CType(NewRow(), FoAAAUploadSourceIDSdfRow)
            End Function
        End Class

        Public Class FoAAAUploadSourceIDSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Reads and writes the table's only column through GetValue and the string indexer.
            ''' </summary>
            Public Property qSourceID As String
                Get
                    Return GetValue(Of String)("qSourceID")
                End Get
                Set(ByVal value As String)
                    Me("qSourceID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
