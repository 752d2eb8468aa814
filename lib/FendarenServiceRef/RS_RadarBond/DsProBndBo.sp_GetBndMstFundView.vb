' Stand-in for the sp_GetBndMstFundView table of the typed dataset DsProBndBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProBndBo

        ''' <summary>
        ''' The generic base is given sp_GetBndMstFundViewRow as its row type, and
        ''' Newsp_GetBndMstFundViewRow relies on that when it casts.
        ''' </summary>
        Public Class sp_GetBndMstFundViewDataTable
            Inherits FendarenDataTable(Of sp_GetBndMstFundViewRow)

            Public Sub New()
                ' Declares 33 columns as name/type pairs after the table name (66 arguments).
                ' Amounts and costs are Decimal; MarketValueFC, PurchaseYTM, PVBP and ValueYTM are
                ' Double; AmortAccreation and TTrade are Int32; the two dates are DateTime; codes
                ' and names are String. The row properties below use these same types.
                MyBase.New("sp_GetBndMstFundView", "AccruedInterest", GetType(Decimal), "AmortAccreation", GetType(Int32), "AvgCost", GetType(Decimal), "AvgCostSC", GetType(Decimal), "CostFC", GetType(Decimal), "CostSC", GetType(Decimal), "MarketValueFC", GetType(Double), "MaturityDate", GetType(DateTime), "Price", GetType(Decimal), "PurchaseDate", GetType(DateTime), "PurchaseYTM", GetType(Double), "PVBP", GetType(Double), "qAssetClass", GetType(String), "qIntSector", GetType(String), "qKLSESector", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String), "SectorName", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "Tenor", GetType(Decimal), "TTrade", GetType(Int32), "UnGnL", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "ValueYTM", GetType(Double), "AssetClass", GetType(String), "FreezeUnit", GetType(Decimal), "FundP", GetType(String), "Holding", GetType(Decimal), "RefPrice", GetType(Decimal), "Weight", GetType(Decimal), "qDerType", GetType(String), "qProductType", GetType(String))
            End Sub

            Public Function Newsp_GetBndMstFundViewRow() As sp_GetBndMstFundViewRow
                ' The result of NewRow is cast with CType, which throws InvalidCastException if
                ' the row is not an sp_GetBndMstFundViewRow.
                Return CType(NewRow(), sp_GetBndMstFundViewRow)
            End Function
        End Class

        ''' <summary>
        ''' Wraps each of the first 25 declared columns, AccruedInterest through ValueYTM in
        ''' constructor order, in a typed property. The remaining 8, AssetClass through
        ''' qProductType, have no property and are reached by column name through the row's indexer.
        ''' </summary>
        Public Class sp_GetBndMstFundViewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits creation to this assembly; the DataRowBuilder comes from the table
            ''' when NewRow builds a row, as Newsp_GetBndMstFundViewRow does.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property follows one pattern: the getter reads the named column through
            ''' GetValue(Of T), with T matching the column's declared type, and the setter stores
            ''' through the default indexer. The string must match the constructor's column name
            ''' exactly, or the property points at a column the table does not declare.
            ''' </summary>
            Public Property AccruedInterest As Decimal
                Get
                    Return GetValue(Of Decimal)("AccruedInterest")
                End Get
                Set(ByVal value As Decimal)
                    ' The setter writes the value straight into the column with no range or sign
                    ' check, so a negative amount is stored unchanged.
                    Me("AccruedInterest") = value
                End Set
            End Property

            ''' <summary>
            ''' AmortAccreation is an Integer property because its column is declared Int32, unlike
            ''' the Decimal cost columns around it. Changing one of the two types without the other
            ''' makes the getter request a type the column was not declared with.
            ''' </summary>
            Public Property AmortAccreation As Integer
                Get
                    Return GetValue(Of Integer)("AmortAccreation")
                End Get
                Set(ByVal value As Integer)
                    Me("AmortAccreation") = value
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

            ''' <summary>
            ''' MarketValueFC is Double, as declared in the table. Adding it to the Decimal CostFC
            ''' widens the result to Double, which gives up Decimal's exact base-10 arithmetic.
            ''' </summary>
            Public Property MarketValueFC As Double
                Get
                    Return GetValue(Of Double)("MarketValueFC")
                End Get
                Set(ByVal value As Double)
                    Me("MarketValueFC") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is Visual Basic's name for System.DateTime, so this matches the DateTime column
            ''' declared for MaturityDate.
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

            ''' <summary>
            ''' PurchaseYTM is Double, like MarketValueFC, PVBP and ValueYTM; these four are the
            ''' only floating-point columns among the 33.
            ''' </summary>
            Public Property PurchaseYTM As Double
                Get
                    Return GetValue(Of Double)("PurchaseYTM")
                End Get
                Set(ByVal value As Double)
                    Me("PurchaseYTM") = value
                End Set
            End Property

            Public Property PVBP As Double
                Get
                    Return GetValue(Of Double)("PVBP")
                End Get
                Set(ByVal value As Double)
                    Me("PVBP") = value
                End Set
            End Property

            ''' <summary>
            ''' The q-prefixed String columns (qAssetClass, qIntSector, qKLSESector, qMasterID,
            ''' qStockCode) are separate from the unprefixed AssetClass column, which the table also
            ''' declares but which has no property here. Keep the two names apart when reading by
            ''' column name.
            ''' </summary>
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
            ''' qMasterID and qStockCode are also declared, both as String, in the
            ''' pBoAAAPositionMstHstSelectP2PHoldingNStatic table.
            ''' </summary>
            Public Property qMasterID As String
                Get
                    Return GetValue(Of String)("qMasterID")
                End Get
                Set(ByVal value As String)
                    Me("qMasterID") = value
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
            ''' Tenor is Decimal; AmortAccreation and TTrade are the table's only Int32 columns.
            ''' </summary>
            Public Property Tenor As Decimal
                Get
                    Return GetValue(Of Decimal)("Tenor")
                End Get
                Set(ByVal value As Decimal)
                    Me("Tenor") = value
                End Set
            End Property

            ''' <summary>
            ''' Because the property is Integer, a wider value assigned to it is converted first,
            ''' and one outside Integer's range raises OverflowException before the row is touched.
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

            ''' <summary>
            ''' ValueYTM is the 25th and last typed property. A property for a later column, such as
            ''' Holding (Decimal) or FundP (String), would follow this same pattern, using the exact
            ''' column name and the type given in the constructor.
            ''' </summary>
            Public Property ValueYTM As Double
                Get
                    Return GetValue(Of Double)("ValueYTM")
                End Get
                Set(ByVal value As Double)
                    Me("ValueYTM") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
