' Stand-in for the FoEqtPositionTrn_FundViewByFundGrp table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table bound to FoEqtPositionTrn_FundViewByFundGrpRow through the generic argument
        ''' of its base class. Its columns are fixed once, in the constructor, and each typed
        ''' property on the row class reads them back by the same string.
        ''' </summary>
        Public Class FoEqtPositionTrn_FundViewByFundGrpDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrn_FundViewByFundGrpRow)

            ''' <summary>
            ''' MyBase.New must be the first statement of a Visual Basic constructor, so nothing can
            ''' run before the columns are passed to the base table.
            ''' </summary>
            Public Sub New()
                ' After the table name, the arguments run as name/type pairs, fifteen in all: six
                ' Decimal, eight String and one Double (Weight). Each of the fifteen properties on
                ' the row class below uses one of these names. Renaming or retyping a column
                ' therefore means changing the string or type here and in the matching Get and
                ' Set.
                MyBase.New("FoEqtPositionTrn_FundViewByFundGrp", "AlloPrice", GetType(Decimal), "AlloQty", GetType(Decimal), "ExchgRateSF", GetType(Decimal), "OrderMV", GetType(Decimal), "OrderPrice", GetType(Decimal), "OrderQty", GetType(Decimal), "qAssetClass", GetType(String), "qIntSector", GetType(String), "qKLSESector", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "SectorName", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "Weight", GetType(Double))
            End Sub

            Public Function NewFoEqtPositionTrn_FundViewByFundGrpRow() As FoEqtPositionTrn_FundViewByFundGrpRow
                ' NewRow returns the base row type. CType converts it to the typed row and raises
                ' InvalidCastException if the object is of any other type.
                Return CType(NewRow(), FoEqtPositionTrn_FundViewByFundGrpRow)
            End Function
        End Class

        ''' <summary>
        ''' Row type for this table, with one property per column. Each property's type equals the
        ''' GetType given for that column in the table constructor: Decimal to Decimal, String to
        ''' String and Double to Double.
        ''' </summary>
        Public Class FoEqtPositionTrn_FundViewByFundGrpRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits construction to this assembly, and System.Data gives DataRowBuilder no
            ''' public constructor. Rows therefore come from the table's row creation, not from New
            ''' elsewhere.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter reads through GetValue(Of Decimal) and the setter writes through the
            ''' row's default indexer, both keyed by the literal "AlloPrice". A typo in either
            ''' string surfaces only at run time, never at compile time.
            ''' </summary>
            Public Property AlloPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloPrice") = value
                End Set
            End Property

            Public Property AlloQty As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloQty")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloQty") = value
                End Set
            End Property

            Public Property ExchgRateSF As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRateSF")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal keeps base-10 fractions exact, so 0.1 plus 0.2 stored here is exactly 0.3.
            ''' The Double Weight column below has no such guarantee.
            ''' </summary>
            Public Property OrderMV As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderMV")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderMV") = value
                End Set
            End Property

            Public Property OrderPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderPrice") = value
                End Set
            End Property

            Public Property OrderQty As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderQty")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderQty") = value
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

            ''' <summary>
            ''' Every table in this dataset that has a qStockCode column declares it as String.
            ''' Values read here can be compared with theirs without conversion.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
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
            ''' Weight is the only Double column in this table. Double is binary floating point, so
            ''' 0.1 is held only approximately, and a sum of weights may miss a round total by a
            ''' tiny amount.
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
