' Stand-in for the pBoAAAPositionMstHstSelectByFundView table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table for pBoAAAPositionMstHstSelectByFundViewRow, the widest table in this
        ''' dataset. NewpBoAAAPositionMstHstSelectByFundViewRow casts to that row type.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectByFundViewDataTable
            Inherits FendarenDataTable(Of pBoAAAPositionMstHstSelectByFundViewRow)

            Public Sub New()
                ' Thirty name/type pairs follow the table name. Their types mix Decimal, Double,
                ' String, Int32 (TTrade) and DateTime (MaturityDate, PurchaseDate). The row class
                ' below has typed properties for the first nineteen pairs, AccruedInterest through
                ' Weight, in the same order.
                MyBase.New("pBoAAAPositionMstHstSelectByFundView", "AccruedInterest", GetType(Decimal), "AvgCost", GetType(Double), "AvgCostSC", GetType(Double), "CostFC", GetType(Decimal), "CostSC", GetType(Decimal), "FreezeUnit", GetType(Decimal), "MarketValueFC", GetType(Double), "Price", GetType(Decimal), "qAssetClass", GetType(String), "qIntSector", GetType(String), "qKLSESector", GetType(String), "qStockCode", GetType(String), "SectorName", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "TTrade", GetType(Int32), "UnGnL", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "Weight", GetType(Double), "AssetClass", GetType(String), "FundP", GetType(String), "Holding", GetType(Decimal), "MaturityDate", GetType(DateTime), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Decimal), "RefPrice", GetType(Decimal), "ValueYTM", GetType(Decimal), "qDerType", GetType(String), "qMasterID", GetType(String), "qProductType", GetType(String))
            End Sub

            Public Function NewpBoAAAPositionMstHstSelectByFundViewRow() As pBoAAAPositionMstHstSelectByFundViewRow
                ' CType raises InvalidCastException if NewRow returns anything other than
                ' pBoAAAPositionMstHstSelectByFundViewRow.
                Return CType(NewRow(), pBoAAAPositionMstHstSelectByFundViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Row type whose property types repeat the GetType of each column. Changing a column's
        ''' type in the constructor without changing the matching property leaves GetValue(Of T)
        ''' asking for a different type than the column holds.
        ''' </summary>
        Public Class pBoAAAPositionMstHstSelectByFundViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, together with DataRowBuilder having no public constructor in System.Data,
            ''' means rows of this type are produced by the table, not created with New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccruedInterest is Decimal, like CostFC, CostSC, FreezeUnit, Price, UnGnL and
            ''' UnitFaceValue, so these amounts keep exact base-10 fractions.
            ''' </summary>
            Public Property AccruedInterest As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterest")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccruedInterest") = value
                End Set
            End Property

            ''' <summary>
            ''' AvgCost and AvgCostSC are Double while CostFC and CostSC are Decimal. Arithmetic
            ''' that mixes them needs an explicit conversion under Option Strict.
            ''' </summary>
            Public Property AvgCost As Double
                Get
                    Return GetValue(Of Double)("AvgCost")
                End Get
                Set(ByVal value As Double)
                    Me("AvgCost") = value
                End Set
            End Property

            Public Property AvgCostSC As Double
                Get
                    Return GetValue(Of Double)("AvgCostSC")
                End Get
                Set(ByVal value As Double)
                    Me("AvgCostSC") = value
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

            Public Property CostSC As Decimal
                Get
                    Return GetValue(Of Decimal)("CostSC")
                End Get
                Set(ByVal value As Decimal)
                    Me("CostSC") = value
                End Set
            End Property

            Public Property FreezeUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("FreezeUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("FreezeUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' MarketValueFC is Double in this table, so its values are binary approximations. A
            ''' sum of several market values may differ in the last digits from the same sum done in
            ''' Decimal.
            ''' </summary>
            Public Property MarketValueFC As Double
                Get
                    Return GetValue(Of Double)("MarketValueFC")
                End Get
                Set(ByVal value As Double)
                    Me("MarketValueFC") = value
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

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qIntSector As String
                Get
                    Return GetValue(Of String)("qIntSector")
                End Get
                Set(ByVal value As String)
                    Me("qIntSector") = value
                End Set
            End Property

            Public Property qKLSESector As String
                Get
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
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

            Public Property SectorName As String
                Get
                    Return GetValue(Of String)("SectorName")
                End Get
                Set(ByVal value As String)
                    Me("SectorName") = value
                End Set
            End Property

            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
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

            ''' <summary>
            ''' Visual Basic's Integer is System.Int32, which matches GetType(Int32) for TTrade.
            ''' Values above 2147483647 cannot be held.
            ''' </summary>
            Public Property TTrade As Integer
                Get
                    Return GetValue(Of Integer)("TTrade")
                End Get
                Set(ByVal value As Integer)
                    Me("TTrade") = value
                End Set
            End Property

            ''' <summary>
            ''' UnGnL is a Decimal column, so negative values are held exactly, with no rounding.
            ''' </summary>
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

            ''' <summary>
            ''' Weight is Double, as in FoEqtPositionTrn_FundViewByFundGrp, so a weight written from
            ''' one table can be assigned to the other without conversion.
            ''' </summary>
            Public Property Weight As Double
                Get
                    Return GetValue(Of Double)("Weight")
                End Get
                Set(ByVal value As Double)
                    Me("Weight") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
