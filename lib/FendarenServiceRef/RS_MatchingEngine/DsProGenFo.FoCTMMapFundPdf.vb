' Stand-in for the FoCTMMapFundPdf table of the typed dataset DsProGenFo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' GetFoCTMMapFundPdf and GetFoCTMMapFundPdfBySourceType_ExtCode return this table, and
        ''' UpdateFoCTMMapFundPdf takes it back.
        ''' </summary>
        Public Class FoCTMMapFundPdfDataTable
            Inherits FendarenDataTable(Of FoCTMMapFundPdfRow)

            Public Sub New()
                ' The five column names are the same as in FoCTMMapStockPdf, but in a different
                ' order. Code that reads columns by position cannot treat the two tables alike.
                MyBase.New("FoCTMMapFundPdf", "qLocalCode", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qExtCode", GetType(String), "SourceType", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if NewRow yields a row of another class. The new
            ''' row stays detached until it is added to Rows.
            ''' </summary>
            Public Function NewFoCTMMapFundPdfRow() As FoCTMMapFundPdfRow
                Return CType(NewRow(), FoCTMMapFundPdfRow)
            End Function
        End Class

        Public Class FoCTMMapFundPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' All five properties read through GetValue, typed to their column, and write through
            ''' the string indexer.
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
            ''' Date matches the DateTime column KeyInDate.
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
            ''' GetFoCTMMapFundPdfBySourceType_ExtCode takes a qExtFundCode argument, and
            ''' GetFundLocalCodeByExtCode takes an ExtCode and returns a single String.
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
