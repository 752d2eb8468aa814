' Stand-in for the sp_GetBndMstStockView table of the typed dataset DsProBndBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProBndBo

        ''' <summary>
        ''' Defines the table and row types that GetBondMstStockView returns, inside the partial
        ''' DsProBndBo dataset. The table passes its name and a list of column names and types to
        ''' the FendarenDataTable base, and its factory casts NewRow's result to the typed row. Each
        ''' typed property reads with GetValue(Of T) and writes through the row's string indexer,
        ''' using the same column name that appears in the constructor list. Column names are plain
        ''' strings, so renaming a column in only one of those places makes that property fail at
        ''' run time. Three listed columns have no typed property.
        ''' </summary>
        Public Class sp_GetBndMstStockViewDataTable
            Inherits FendarenDataTable(Of sp_GetBndMstStockViewRow)

            Public Sub New()
                ' After the table name, the arguments go in pairs by position: a column name, then
                ' its type. Each property below repeats the name and must agree with the type. For
                ' example, CostFC is Int32 here and Integer on its property, and MarketValueSC is
                ' Double while most other amounts are Decimal. AveragePriceSC, PriceCurr and
                ' SBLUnit have no property, so callers reach them only through the row's string
                ' indexer.
                MyBase.New("sp_GetBndMstStockView", "AccruedInterest", GetType(Decimal), "AvgCost", GetType(Decimal), "AvgCostSC", GetType(Decimal), "CostFC", GetType(Int32), "CostSC", GetType(Decimal), "FundCurrency", GetType(String), "FundName", GetType(String), "MarketValueFC", GetType(Decimal), "MarketValueSC", GetType(Double), "MaturityDate", GetType(DateTime), "Price", GetType(Decimal), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "PVBP", GetType(String), "qFundCode", GetType(String), "Tenor", GetType(Decimal), "TTrade", GetType(Int32), "UnGnL", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "ValueYTM", GetType(Decimal), "AveragePriceSC", GetType(Decimal), "PriceCurr", GetType(String), "SBLUnit", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Callers get a typed row here instead of casting it themselves. The CType conversion
            ''' throws InvalidCastException if NewRow returns any other row class.
            ''' </summary>
            Public Function Newsp_GetBndMstStockViewRow() As sp_GetBndMstStockViewRow
                Return CType(NewRow(), sp_GetBndMstStockViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Gives typed access to one row of the stock view. It holds no fields of its own, so every
        ''' value lives in the underlying row under its column name.
        ''' </summary>
        Public Class sp_GetBndMstStockViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside this assembly cannot create a row
            ''' directly and must use Newsp_GetBndMstStockViewRow. The DataRowBuilder ties the row
            ''' to the table's columns.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property in this class has the same shape: the getter calls GetValue(Of T)
            ''' with the column name and the setter assigns through Me(name). The property's type
            ''' therefore has to match the type given for that column in the table constructor.
            ''' </summary>
            Public Property AccruedInterest As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterest")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccruedInterest") = value
                End Set
            End Property

            Public Property AvgCost As Decimal
                Get
                    Return GetValue(Of Decimal)("AvgCost")
                End Get
                Set(ByVal value As Decimal)
                    Me("AvgCost") = value
                End Set
            End Property

            Public Property AvgCostSC As Decimal
                Get
                    Return GetValue(Of Decimal)("AvgCostSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("AvgCostSC") = value
                End Set
            End Property

            ''' <summary>
            ''' This is Integer, unlike the Decimal CostSC and the other cost columns. It matches
            ''' the Int32 declared for CostFC.
            ''' </summary>
            Public Property CostFC As Integer
                Get
                    Return GetValue(Of Integer)("CostFC")
                End Get
                Set(ByVal value As Integer)
                    Me("CostFC") = value
                End Set
            End Property

            Public Property CostSC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostSC") = value
                End Set
            End Property

            Public Property FundCurrency As String
                Get
                    Return GetValue(Of String)("FundCurrency")
                End Get
                Set(ByVal value As String)
                    Me("FundCurrency") = value
                End Set
            End Property

            Public Property FundName As String
                Get
                    Return GetValue(Of String)("FundName")
                End Get
                Set(ByVal value As String)
                    Me("FundName") = value
                End Set
            End Property

            Public Property MarketValueFC As Decimal
                Get
                    Return GetValue(Of Decimal)("MarketValueFC")
                End Get
                Set(ByVal value As Decimal)
                    Me("MarketValueFC") = value
                End Set
            End Property

            ''' <summary>
            ''' This is Double, while MarketValueFC is Decimal. Code that combines the two needs an
            ''' explicit conversion between Double and Decimal.
            ''' </summary>
            Public Property MarketValueSC As Double
                Get
                    Return GetValue(Of Double)("MarketValueSC")
                End Get
                Set(ByVal value As Double)
                    Me("MarketValueSC") = value
                End Set
            End Property

            ''' <summary>
            ''' VB's Date is System.DateTime, which matches the DateTime column type used for
            ''' MaturityDate and PurchaseDate.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property PurchaseDate As Date
                Get
                    Return GetValue(Of Date)("PurchaseDate")
                End Get
                Set(ByVal value As Date)
                    Me("PurchaseDate") = value
                End Set
            End Property

            Public Property PurchaseYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("PurchaseYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("PurchaseYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' PVBP is String both as a column and as a property, so any arithmetic on it requires
            ''' the caller to parse it first.
            ''' </summary>
            Public Property PVBP As String
                Get
                    Return GetValue(Of String)("PVBP")
                End Get
                Set(ByVal value As String)
                    Me("PVBP") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property Tenor As Decimal
                Get
                    Return GetValue(Of Decimal)("Tenor")
                End Get
                Set(ByVal value As Decimal)
                    Me("Tenor") = value
                End Set
            End Property

            ''' <summary>
            ''' Like CostFC, this is Integer, matching its Int32 column.
            ''' </summary>
            Public Property TTrade As Integer
                Get
                    Return GetValue(Of Integer)("TTrade")
                End Get
                Set(ByVal value As Integer)
                    Me("TTrade") = value
                End Set
            End Property

            Public Property UnGnL As Decimal
                Get
                    Return GetValue(Of Decimal)("UnGnL")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnGnL") = value
                End Set
            End Property

            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property

            Public Property ValueYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("ValueYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("ValueYTM") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
