' Stand-in for the paaAAASecuritySdfLookUp table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table for a stock lookup with two String columns, qStockCode and StockName. The
        ''' base constructor receives the table name followed by alternating column name and type
        ''' arguments.
        ''' </summary>
        Public Class paaAAASecuritySdfLookUpDataTable
            Inherits FendarenDataTable(Of paaAAASecuritySdfLookUpRow)

            Public Sub New()
                MyBase.New("paaAAASecuritySdfLookUp", "qStockCode", GetType(String), "StockName", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a new detached row that already has this table's columns. It isn't part of
            ''' Rows until passed to Rows.Add. The CType throws InvalidCastException if NewRow
            ''' yields any other row type.
            ''' </summary>
            Public Function NewpaaAAASecuritySdfLookUpRow() As paaAAASecuritySdfLookUpRow
                Return CType(NewRow(), paaAAASecuritySdfLookUpRow)
            End Function
        End Class

        Public Class paaAAASecuritySdfLookUpRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder is only handed out by the DataTable machinery, so rows are made
            ''' through the table's NewRow. Friend also keeps New from being called outside this
            ''' assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
