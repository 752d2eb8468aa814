' Stand-in for the ModelSummary table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Three-column table in which StockCount holds text and the other two columns hold
        ''' Decimal.
        ''' </summary>
        Public Class ModelSummaryDataTable
            Inherits FendarenDataTable(Of ModelSummaryRow)

            Public Sub New()
                ' Table name and three name/type pairs. StockCount is String both here and in its
                ' property, so both must change together if it becomes numeric.
                MyBase.New("ModelSummary", "StockCount", GetType(String), "InvestmentPct", GetType(Decimal), "CashBalance", GetType(Decimal))
            End Sub

            Public Function NewModelSummaryRow() As ModelSummaryRow
                Return CType(NewRow(), ModelSummaryRow)
            End Function
        End Class

        Public Class ModelSummaryRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' CashBalance and InvestmentPct are Decimal, so a percentage such as 12.5 is stored
            ''' exactly.
            ''' </summary>
            Public Property CashBalance As Decimal
                Get
                    Return GetValue(Of Decimal)("CashBalance")
                End Get
                Set(ByVal value As Decimal)
                    Me("CashBalance") = value
                End Set
            End Property

            Public Property InvestmentPct As Decimal
                Get
                    Return GetValue(Of Decimal)("InvestmentPct")
                End Get
                Set(ByVal value As Decimal)
                    Me("InvestmentPct") = value
                End Set
            End Property

            ''' <summary>
            ''' Because StockCount is a string, sorting or comparing it in DataTable.Select is by
            ''' text, so "12" comes before "9". A count must be formatted before assignment, e.g. 12
            ''' becomes "12".
            ''' </summary>
            Public Property StockCount As String
                Get
                    Return GetValue(Of String)("StockCount")
                End Get
                Set(ByVal value As String)
                    Me("StockCount") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
