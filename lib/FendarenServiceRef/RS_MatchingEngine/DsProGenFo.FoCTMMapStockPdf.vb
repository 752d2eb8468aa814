' Stand-in for the FoCTMMapStockPdf table of the typed dataset DsProGenFo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' GetFoCTMMapStockPdf, GetFoCTMMapStockByExtCode, GetFoCTMMapStockByLocalCode and
        ''' GetNorrotorCashMappingCode all return this table. UpdateFoCTMMapStockPdf takes it back.
        ''' </summary>
        Public Class FoCTMMapStockPdfDataTable
            Inherits FendarenDataTable(Of FoCTMMapStockPdfRow)

            Public Sub New()
                ' Here SourceType is the second column, while in FoCTMMapFundPdf it is the last.
                ' Position-based reads differ between the two tables.
                MyBase.New("FoCTMMapStockPdf", "qLocalCode", GetType(String), "SourceType", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qExtCode", GetType(String))
            End Sub

            Public Function NewFoCTMMapStockPdfRow() As FoCTMMapStockPdfRow
                Return CType(NewRow(), FoCTMMapStockPdfRow)
            End Function
        End Class

        Public Class FoCTMMapStockPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue, typed to its column, and writes through
            ''' DataRow's string indexer.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is DateTime in Visual Basic, which matches the KeyInDate column.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property SourceType As String
                Get
                    Return GetValue(Of String)("SourceType")
                End Get
                Set(ByVal value As String)
                    Me("SourceType") = value
                End Set
            End Property

            ''' <summary>
            ''' InsertFoCTMMapStock takes these five column values as separate arguments,
            ''' qExtStockCode first, instead of as a table.
            ''' </summary>
            Public Property qExtCode As String
                Get
                    Return GetValue(Of String)("qExtCode")
                End Get
                Set(ByVal value As String)
                    Me("qExtCode") = value
                End Set
            End Property

            Public Property qLocalCode As String
                Get
                    Return GetValue(Of String)("qLocalCode")
                End Get
                Set(ByVal value As String)
                    Me("qLocalCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
