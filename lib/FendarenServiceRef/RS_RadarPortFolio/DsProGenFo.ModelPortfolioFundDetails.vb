' Stand-in for the ModelPortfolioFundDetails table of the typed dataset DsProGenFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Typed table for ModelPortfolioFundDetails rows. The schema is fixed in the constructor
        ''' and typed rows come from NewModelPortfolioFundDetailsRow.
        ''' </summary>
        Public Class ModelPortfolioFundDetailsDataTable
            Inherits FendarenDataTable(Of ModelPortfolioFundDetailsRow)

            Public Sub New()
                ' Eight name/type pairs follow the table name. Price is Double here, unlike the
                ' Decimal prices elsewhere. MarketValueFC is String, so a market value must be
                ' parsed before it can be summed with NAV. The row class has properties for the
                ' first six columns; MarketValueFC and StockName go through the string indexer.
                MyBase.New("ModelPortfolioFundDetails", "Holding", GetType(Decimal), "ModelPct", GetType(Decimal), "NAV", GetType(Decimal), "NavPct", GetType(Decimal), "Price", GetType(Double), "qStockCode", GetType(String), "MarketValueFC", GetType(String), "StockName", GetType(String))
            End Sub

            Public Function NewModelPortfolioFundDetailsRow() As ModelPortfolioFundDetailsRow
                ' The checked cast throws InvalidCastException if NewRow yields another row class.
                ' The new row is detached until it is added to Rows.
                Return CType(NewRow(), ModelPortfolioFundDetailsRow)
            End Function
        End Class

        Public Class ModelPortfolioFundDetailsRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only a table supplies the DataRowBuilder, so this row is never created with New from
            ''' outside.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Holding As Decimal
                Get
                    Return GetValue(Of Decimal)("Holding")
                End Get
                Set(ByVal value As Decimal)
                    Me("Holding") = value
                End Set
            End Property

            Public Property ModelPct As Decimal
                Get
                    ' ModelPct and NavPct are both Decimal, so their difference is exact: 12.50
                    ' minus 11.75 gives 0.75 with no rounding.
                    Return GetValue(Of Decimal)("ModelPct")
                End Get
                Set(ByVal value As Decimal)
                    Me("ModelPct") = value
                End Set
            End Property

            Public Property NAV As Decimal
                Get
                    Return GetValue(Of Decimal)("NAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAV") = value
                End Set
            End Property

            Public Property NavPct As Decimal
                Get
                    Return GetValue(Of Decimal)("NavPct")
                End Get
                Set(ByVal value As Decimal)
                    Me("NavPct") = value
                End Set
            End Property

            Public Property Price As Double
                Get
                    ' A Double getter matches the Double type declared for the Price column, so no
                    ' conversion occurs on read.
                    Return GetValue(Of Double)("Price")
                End Get
                Set(ByVal value As Double)
                    Me("Price") = value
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
