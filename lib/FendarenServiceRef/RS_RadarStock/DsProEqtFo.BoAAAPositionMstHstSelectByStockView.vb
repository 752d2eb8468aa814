' Stand-in for the BoAAAPositionMstHstSelectByStockView table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose rows are BoAAAPositionMstHstSelectByStockViewRow. Its columns mix
        ''' Double, Decimal, Int32 and String types.
        ''' </summary>
        Public Class BoAAAPositionMstHstSelectByStockViewDataTable
            Inherits FendarenDataTable(Of BoAAAPositionMstHstSelectByStockViewRow)

            Public Sub New()
                ' Eighteen columns. AccruedInterest, PVBP, PurchaseYTM, Tenor and ValueYTM have no
                ' typed property below, so they are reached by name only. PVBP and Tenor are
                ' declared as strings.
                MyBase.New("BoAAAPositionMstHstSelectByStockView", "AveragePriceSC", GetType(Double), "AvgCost", GetType(Decimal), "CostFC", GetType(Decimal), "CostSC", GetType(Double), "FundCurrency", GetType(String), "FundName", GetType(String), "MarketValueFC", GetType(Decimal), "MarketValueSC", GetType(Double), "PriceCurr", GetType(Double), "qFundCode", GetType(String), "TTrade", GetType(Int32), "UnGnL", GetType(Decimal), "UnitFaceValue", GetType(Double), "AccruedInterest", GetType(Decimal), "PVBP", GetType(String), "PurchaseYTM", GetType(Decimal), "Tenor", GetType(String), "ValueYTM", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Returns a detached row matching these eighteen columns. The caller adds it to Rows
            ''' once it is filled.
            ''' </summary>
            Public Function NewBoAAAPositionMstHstSelectByStockViewRow() As BoAAAPositionMstHstSelectByStockViewRow
                Return CType(NewRow(), BoAAAPositionMstHstSelectByStockViewRow)
            End Function
        End Class

        Public Class BoAAAPositionMstHstSelectByStockViewRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Double property over a Double column. The type given to GetValue must agree with the
            ''' declared column type, so changing one means changing the other.
            ''' </summary>
            Public Property AveragePriceSC As Double
                Get
                    Return GetValue(Of Double)("AveragePriceSC")
                End Get
                Set(ByVal value As Double)
                    Me("AveragePriceSC") = value
                End Set
            End Property

            ''' <summary>
            ''' AvgCost, CostFC, MarketValueFC and UnGnL are Decimal, while the SC columns beside
            ''' them are Double; each property keeps its own column's type.
            ''' </summary>
            Public Property AvgCost As Decimal
                Get
                    Return GetValue(Of Decimal)("AvgCost")
                End Get
                Set(ByVal value As Decimal)
                    Me("AvgCost") = value
                End Set
            End Property

            Public Property CostFC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostFC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostFC") = value
                End Set
            End Property

            ''' <summary>
            ''' CostSC is Double while CostFC above is Decimal. In VB arithmetic, a Decimal combined
            ''' with a Double widens to Double, so the result carries binary rounding. For example,
            ''' 0.1D + 0.2 gives the Double 0.30000000000000004, not exactly 0.3.
            ''' </summary>
            Public Property CostSC As Double
                Get
                    Return GetValue(Of Double)("CostSC")
                End Get
                Set(ByVal value As Double)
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
            ''' MarketValueSC is Double like CostSC, so totals built from both stay in Double.
            ''' Mixing them with MarketValueFC converts the Decimal side.
            ''' </summary>
            Public Property MarketValueSC As Double
                Get
                    Return GetValue(Of Double)("MarketValueSC")
                End Get
                Set(ByVal value As Double)
                    Me("MarketValueSC") = value
                End Set
            End Property

            Public Property PriceCurr As Double
                Get
                    Return GetValue(Of Double)("PriceCurr")
                End Get
                Set(ByVal value As Double)
                    Me("PriceCurr") = value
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

            ''' <summary>
            ''' Integer is VB's name for Int32, so this property matches the GetType(Int32) column.
            ''' A Nothing assigned to it becomes 0 before it is stored.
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

            ''' <summary>
            ''' UnitFaceValue is Double in this table but Decimal in FoEqtBatchTrn. Copying between
            ''' the two tables needs an explicit conversion.
            ''' </summary>
            Public Property UnitFaceValue As Double
                Get
                    Return GetValue(Of Double)("UnitFaceValue")
                End Get
                Set(ByVal value As Double)
                    Me("UnitFaceValue") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
