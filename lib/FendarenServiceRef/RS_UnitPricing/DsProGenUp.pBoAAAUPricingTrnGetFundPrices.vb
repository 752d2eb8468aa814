' Stand-in for the pBoAAAUPricingTrnGetFundPrices table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Typed table whose generic argument names the row class; the typed factory below only
        ''' works if the base table produces rows of that class.
        ''' </summary>
        Public Class pBoAAAUPricingTrnGetFundPricesDataTable
            Inherits FendarenDataTable(Of pBoAAAUPricingTrnGetFundPricesRow)

            Public Sub New()
                ' Passes the table name, then column name and type pairs in order. The five names
                ' here are the same strings the row properties use as keys, so renaming a column
                ' means changing both places; an unknown name makes the DataRow indexer throw
                ' ArgumentException.
                MyBase.New("pBoAAAUPricingTrnGetFundPrices", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "BuyPrice", GetType(Decimal), "SellPrice", GetType(Decimal), "NAV", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Goes through DataTable.NewRow and casts the result. CType throws
            ''' InvalidCastException unless the base table builds this row class. The row comes back
            ''' detached and belongs to the table only after Rows.Add.
            ''' </summary>
            Public Function NewpBoAAAUPricingTrnGetFundPricesRow() As pBoAAAUPricingTrnGetFundPricesRow
                Return CType(NewRow(), pBoAAAUPricingTrnGetFundPricesRow)
            End Function
        End Class

        Public Class pBoAAAUPricingTrnGetFundPricesRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend and DataRowBuilder-based because DataRowBuilder cannot be constructed outside
            ''' System.Data, so rows can only come from the table's NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    ' Reads by column name through the base GetValue helper; the key must match
                    ' the constructor's column list exactly.
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            Public Property BuyPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property SellPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("SellPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SellPrice") = value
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
        End Class

    End Class
End Namespace
