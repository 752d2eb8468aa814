' Stand-in for the aaAAAIssueSizeSdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        ''' <summary>
        ''' Typed table keyed by stock code and history date, so it can hold one row per stock per
        ''' date.
        ''' </summary>
        Public Class aaAAAIssueSizeSdfDataTable
            Inherits FendarenDataTable(Of aaAAAIssueSizeSdfRow)

            Public Sub New()
                ' Five columns are declared, but the row type exposes only HistoryDate and
                ' qStockCode. IssueSize, KeyInBy and KeyInDate are reachable only through the
                ' string indexer.
                MyBase.New("aaAAAIssueSizeSdf", "HistoryDate", GetType(DateTime), "qStockCode", GetType(String), "IssueSize", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime))
                ' The key order here, HistoryDate then qStockCode, fixes the order in which
                ' FindRow expects its values.
                SetPrimaryKey("HistoryDate", "qStockCode")
            End Sub

            Public Function NewaaAAAIssueSizeSdfRow() As aaAAAIssueSizeSdfRow
                Return CType(NewRow(), aaAAAIssueSizeSdfRow)
            End Function

            ''' <summary>
            ''' Passes the values in key order, so FindByHistoryDateqStockCode(d, "S1") looks up the
            ''' key (d, "S1"). Swapping them would search the wrong columns.
            ''' </summary>
            Public Function FindByHistoryDateqStockCode(ByVal HistoryDate As Date, ByVal qStockCode As String) As aaAAAIssueSizeSdfRow
                Return FindRow(HistoryDate, qStockCode)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with properties only for the two key columns; the other columns are read by
        ''' name.
        ''' </summary>
        Public Class aaAAAIssueSizeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property HistoryDate As Date
                Get
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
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
        End Class

    End Class
End Namespace
