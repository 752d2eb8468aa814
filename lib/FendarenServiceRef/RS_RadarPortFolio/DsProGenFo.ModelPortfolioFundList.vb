' Stand-in for the ModelPortfolioFundList table of the typed dataset DsProGenFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Typed table for ModelPortfolioFundList rows, with typed rows created by
        ''' NewModelPortfolioFundListRow.
        ''' </summary>
        Public Class ModelPortfolioFundListDataTable
            Inherits FendarenDataTable(Of ModelPortfolioFundListRow)

            Public Sub New()
                ' Five pairs follow the table name. CashBalance, InvestmentAmt and NAV are all
                ' Decimal, so sums across them stay exact. Only qFundCode has a typed property;
                ' the other columns use the indexer.
                MyBase.New("ModelPortfolioFundList", "qFundCode", GetType(String), "CashBalance", GetType(Decimal), "FundName", GetType(String), "InvestmentAmt", GetType(Decimal), "NAV", GetType(Decimal))
            End Sub

            Public Function NewModelPortfolioFundListRow() As ModelPortfolioFundListRow
                ' The checked cast throws InvalidCastException on any other row class, and the row
                ' is detached until added.
                Return CType(NewRow(), ModelPortfolioFundListRow)
            End Function
        End Class

        Public Class ModelPortfolioFundListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The key string must match the schema's qFundCode exactly in both the getter and the
            ''' setter.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
