' Stand-in for the FoCurOrderTrn table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table for FoCurOrderTrn. The generic argument makes FoCurOrderTrnRow the row type,
        ''' and each typed property on that row reads and writes a column declared in this
        ''' constructor by its exact name.
        ''' </summary>
        Public Class FoCurOrderTrnDataTable
            Inherits FendarenDataTable(Of FoCurOrderTrnRow)

            Public Sub New()
                ' The arguments are the table name followed by column name and type pairs. For
                ' example, "BuyCur", GetType(String) declares a String column named BuyCur, and
                ' "SellRetailAmt", GetType(Double) makes that one amount Double while its
                ' neighbours are Decimal. Renaming a column here leaves the row property that uses
                ' the old name pointing at a column that no longer exists. The last seven columns,
                ' AdvisorAmt through qEventTrxID, have no typed property and can be reached only
                ' through the row indexer by name.
                MyBase.New("FoCurOrderTrn", "BuyCur", GetType(String), "BuyRetailAmt", GetType(Decimal), "BuyWSAmt", GetType(Decimal), "CloseRefPrice", GetType(Decimal), "CurrencyPair", GetType(String), "DealerKeyInBy", GetType(String), "DealerKeyInDate", GetType(DateTime), "DeliverFXFlag", GetType(Int32), "DEV_FaceValue", GetType(Decimal), "DEV_ForwardPointBank", GetType(Double), "DEV_ForwardPointClient", GetType(Double), "DEV_HedgeCurr", GetType(String), "DEV_MaturityDate", GetType(DateTime), "Email_Status", GetType(String), "ErrDesc", GetType(String), "ExchgRateRetail", GetType(Decimal), "ExchgRateWS", GetType(Decimal), "FixingDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LastDonePrice", GetType(Decimal), "OrderBuyRetailAmt", GetType(Decimal), "OrderBuyWSAmt", GetType(Decimal), "OrderExchgRateRetail", GetType(Decimal), "OrderExchgRateWS", GetType(Decimal), "OrderKeyInBy", GetType(String), "OrderKeyInDate", GetType(DateTime), "OrderSellRetailAmt", GetType(Decimal), "OrderSellWSAmt", GetType(Decimal), "qCPCode", GetType(String), "qCurTrnCloseID", GetType(String), "qCurTrnID", GetType(String), "qFundCode", GetType(String), "qGroupID", GetType(String), "qInstructionID", GetType(String), "qProductType", GetType(String), "qRepresentativeID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "ReferenceNo", GetType(String), "RefPriceRetail", GetType(Decimal), "RefPriceWS", GetType(Decimal), "Remarks", GetType(String), "SellCur", GetType(String), "SellRetailAmt", GetType(Double), "SellWSAmt", GetType(Decimal), "SettleDate", GetType(DateTime), "SettledCurr", GetType(String), "TradeDate", GetType(DateTime), "TreasuryDealer", GetType(String), "Uploaded", GetType(String), "vaHedgeTagKey", GetType(String), "ValCode", GetType(String), "WSProfit", GetType(Decimal), "AdvisorAmt", GetType(Decimal), "ForwardPrice", GetType(Decimal), "HedgeCurrency", GetType(String), "HoldingLeft", GetType(String), "MaturityDate", GetType(DateTime), "SettledCurrency", GetType(String), "qEventTrxID", GetType(String))
            End Sub

            ''' <summary>
            ''' Asks the base table for a new row and casts it to the typed row. CType succeeds only
            ''' when the base builds FoCurOrderTrnRow instances, and throws InvalidCastException
            ''' otherwise. The returned row is not in Rows until it is passed to
            ''' AddFoCurOrderTrnRow.
            ''' </summary>
            Public Function NewFoCurOrderTrnRow() As FoCurOrderTrnRow
                Return CType(NewRow(), FoCurOrderTrnRow)
            End Function

            ''' <summary>
            ''' Appends the row to this table's Rows. The row should come from NewFoCurOrderTrnRow
            ''' so that it carries this table's columns, which the typed setters address by name.
            ''' </summary>
            Public Sub AddFoCurOrderTrnRow(ByVal row As FoCurOrderTrnRow)
                Rows.Add(row)
            End Sub
        End Class

        ''' <summary>
        ''' Typed row for FoCurOrderTrn. Each property pairs a GetValue(Of T) read with a write
        ''' through the row indexer, both keyed by the column name. The property types match the
        ''' types declared for those columns in FoCurOrderTrnDataTable.
        ''' </summary>
        Public Class FoCurOrderTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and needs a DataRowBuilder, which only the table's
            ''' row-creation path supplies. Code outside the assembly therefore gets rows from
            ''' NewFoCurOrderTrnRow, not from New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' BuyCur, SellCur and CurrencyPair are three independent String columns. Nothing in
            ''' this row keeps CurrencyPair consistent with the other two.
            ''' </summary>
            Public Property BuyCur As String
                Get
                    Return GetValue(Of String)("BuyCur")
                End Get
                Set(ByVal value As String)
                    Me("BuyCur") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, like every Buy and Sell amount on this row except SellRetailAmt, which is
            ''' Double. Arithmetic that mixes them needs an explicit conversion under Option Strict.
            ''' </summary>
            Public Property BuyRetailAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyRetailAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyRetailAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' OrderBuyWSAmt is a separate column, so writing this property never changes it, and
            ''' the reverse holds too.
            ''' </summary>
            Public Property BuyWSAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyWSAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyWSAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' CloseRefPrice, LastDonePrice and the RefPrice columns are separate Decimal cells. No
            ''' property here derives one from another.
            ''' </summary>
            Public Property CloseRefPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("CloseRefPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("CloseRefPrice") = value
                End Set
            End Property

            Public Property CurrencyPair As String
                Get
                    Return GetValue(Of String)("CurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("CurrencyPair") = value
                End Set
            End Property

            ''' <summary>
            ''' DealerKeyInBy and DealerKeyInDate form one of three by/date pairs on this row,
            ''' alongside KeyInBy/KeyInDate and OrderKeyInBy/OrderKeyInDate. Setting one pair leaves
            ''' the others untouched.
            ''' </summary>
            Public Property DealerKeyInBy As String
                Get
                    Return GetValue(Of String)("DealerKeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("DealerKeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' The property is a non-nullable Date, so assigning Nothing stores #1/1/0001# and does
            ''' not clear the cell. The same holds for every Date property on this row.
            ''' </summary>
            Public Property DealerKeyInDate As Date
                Get
                    Return GetValue(Of Date)("DealerKeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("DealerKeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The column is declared Int32, the same type as VB Integer, so reading and writing
            ''' involve no numeric conversion.
            ''' </summary>
            Public Property DeliverFXFlag As Integer
                Get
                    Return GetValue(Of Integer)("DeliverFXFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("DeliverFXFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' DEV_FaceValue is Decimal. Its DEV_ siblings DEV_ForwardPointBank and
            ''' DEV_ForwardPointClient are Double, matching their column declarations.
            ''' </summary>
            Public Property DEV_FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("DEV_FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("DEV_FaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' Double, unlike the Decimal rates and prices on this row. Combining it with
            ''' ExchgRateRetail or ExchgRateWS needs CDec or CDbl.
            ''' </summary>
            Public Property DEV_ForwardPointBank As Double
                Get
                    Return GetValue(Of Double)("DEV_ForwardPointBank")
                End Get
                Set(ByVal value As Double)
                    Me("DEV_ForwardPointBank") = value
                End Set
            End Property

            Public Property DEV_ForwardPointClient As Double
                Get
                    Return GetValue(Of Double)("DEV_ForwardPointClient")
                End Get
                Set(ByVal value As Double)
                    Me("DEV_ForwardPointClient") = value
                End Set
            End Property

            ''' <summary>
            ''' DEV_HedgeCurr and the HedgeCurrency column declared in the table are different
            ''' cells. Only DEV_HedgeCurr has a typed property, so writing it does not touch
            ''' HedgeCurrency.
            ''' </summary>
            Public Property DEV_HedgeCurr As String
                Get
                    Return GetValue(Of String)("DEV_HedgeCurr")
                End Get
                Set(ByVal value As String)
                    Me("DEV_HedgeCurr") = value
                End Set
            End Property

            ''' <summary>
            ''' DEV_MaturityDate is distinct from the MaturityDate column, which has no typed
            ''' property and is read only by name.
            ''' </summary>
            Public Property DEV_MaturityDate As Date
                Get
                    Return GetValue(Of Date)("DEV_MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("DEV_MaturityDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Email_Status, spelled with an underscore, is the column name in this table.
            ''' FoLnkPositionTrn uses EmailStatus instead, so code that reads both tables by name
            ''' must use each spelling.
            ''' </summary>
            Public Property Email_Status As String
                Get
                    Return GetValue(Of String)("Email_Status")
                End Get
                Set(ByVal value As String)
                    Me("Email_Status") = value
                End Set
            End Property

            Public Property ErrDesc As String
                Get
                    Return GetValue(Of String)("ErrDesc")
                End Get
                Set(ByVal value As String)
                    Me("ErrDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRateRetail and ExchgRateWS sit beside OrderExchgRateRetail and OrderExchgRateWS
            ''' as four separate Decimal columns. Nothing here copies one rate into another.
            ''' </summary>
            Public Property ExchgRateRetail As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRateRetail")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRateRetail") = value
                End Set
            End Property

            Public Property ExchgRateWS As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRateWS")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRateWS") = value
                End Set
            End Property

            ''' <summary>
            ''' FixingDate, SettleDate, TradeDate and DEV_MaturityDate are independent Date cells.
            ''' This row enforces no ordering among them.
            ''' </summary>
            Public Property FixingDate As Date
                Get
                    Return GetValue(Of Date)("FixingDate")
                End Get
                Set(ByVal value As Date)
                    Me("FixingDate") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LastDonePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("LastDonePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("LastDonePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' The four Order amounts mirror BuyRetailAmt, BuyWSAmt, SellRetailAmt and SellWSAmt,
            ''' and all four are Decimal. Copying SellRetailAmt, a Double, into OrderSellRetailAmt
            ''' needs CDec.
            ''' </summary>
            Public Property OrderBuyRetailAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderBuyRetailAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderBuyRetailAmt") = value
                End Set
            End Property

            Public Property OrderBuyWSAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderBuyWSAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderBuyWSAmt") = value
                End Set
            End Property

            Public Property OrderExchgRateRetail As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderExchgRateRetail")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderExchgRateRetail") = value
                End Set
            End Property

            Public Property OrderExchgRateWS As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderExchgRateWS")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderExchgRateWS") = value
                End Set
            End Property

            ''' <summary>
            ''' Written independently of KeyInBy and DealerKeyInBy.
            ''' </summary>
            Public Property OrderKeyInBy As String
                Get
                    Return GetValue(Of String)("OrderKeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("OrderKeyInBy") = value
                End Set
            End Property

            Public Property OrderKeyInDate As Date
                Get
                    Return GetValue(Of Date)("OrderKeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("OrderKeyInDate") = value
                End Set
            End Property

            Public Property OrderSellRetailAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderSellRetailAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderSellRetailAmt") = value
                End Set
            End Property

            Public Property OrderSellWSAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderSellWSAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderSellWSAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' The q-prefixed String columns are stored and returned exactly as given. No property
            ''' here trims, validates or checks them against another table.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qCurTrnCloseID and qCurTrnID are separate String columns. The row does not require
            ''' either to be set when the other is.
            ''' </summary>
            Public Property qCurTrnCloseID As String
                Get
                    Return GetValue(Of String)("qCurTrnCloseID")
                End Get
                Set(ByVal value As String)
                    Me("qCurTrnCloseID") = value
                End Set
            End Property

            Public Property qCurTrnID As String
                Get
                    Return GetValue(Of String)("qCurTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qCurTrnID") = value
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

            Public Property qGroupID As String
                Get
                    Return GetValue(Of String)("qGroupID")
                End Get
                Set(ByVal value As String)
                    Me("qGroupID") = value
                End Set
            End Property

            Public Property qInstructionID As String
                Get
                    Return GetValue(Of String)("qInstructionID")
                End Get
                Set(ByVal value As String)
                    Me("qInstructionID") = value
                End Set
            End Property

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property

            Public Property qRepresentativeID As String
                Get
                    Return GetValue(Of String)("qRepresentativeID")
                End Get
                Set(ByVal value As String)
                    Me("qRepresentativeID") = value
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

            ''' <summary>
            ''' qTrnCode appears under the same name in FoLnkPositionTrn, where it is also a String,
            ''' so it can be copied between the two rows without conversion.
            ''' </summary>
            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            ''' <summary>
            ''' ReferenceNo and Remarks are free String columns with no length or format check here.
            ''' </summary>
            Public Property ReferenceNo As String
                Get
                    Return GetValue(Of String)("ReferenceNo")
                End Get
                Set(ByVal value As String)
                    Me("ReferenceNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here, whereas FoDevMstFundView declares its RefPriceRetail column as Double.
            ''' Moving a value between the two rows needs CDec or CDbl.
            ''' </summary>
            Public Property RefPriceRetail As Decimal
                Get
                    Return GetValue(Of Decimal)("RefPriceRetail")
                End Get
                Set(ByVal value As Decimal)
                    Me("RefPriceRetail") = value
                End Set
            End Property

            Public Property RefPriceWS As Decimal
                Get
                    Return GetValue(Of Decimal)("RefPriceWS")
                End Get
                Set(ByVal value As Decimal)
                    Me("RefPriceWS") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property SellCur As String
                Get
                    Return GetValue(Of String)("SellCur")
                End Get
                Set(ByVal value As String)
                    Me("SellCur") = value
                End Set
            End Property

            ''' <summary>
            ''' This is the only Buy or Sell amount typed Double, matching "SellRetailAmt",
            ''' GetType(Double) in the table constructor. Its Order counterpart is Decimal.
            ''' </summary>
            Public Property SellRetailAmt As Double
                Get
                    Return GetValue(Of Double)("SellRetailAmt")
                End Get
                Set(ByVal value As Double)
                    Me("SellRetailAmt") = value
                End Set
            End Property

            Public Property SellWSAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("SellWSAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("SellWSAmt") = value
                End Set
            End Property

            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' SettledCurr has a typed property, but the SettledCurrency column declared later in
            ''' the table has none. The two are independent cells.
            ''' </summary>
            Public Property SettledCurr As String
                Get
                    Return GetValue(Of String)("SettledCurr")
                End Get
                Set(ByVal value As String)
                    Me("SettledCurr") = value
                End Set
            End Property

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            Public Property TreasuryDealer As String
                Get
                    Return GetValue(Of String)("TreasuryDealer")
                End Get
                Set(ByVal value As String)
                    Me("TreasuryDealer") = value
                End Set
            End Property

            ''' <summary>
            ''' Uploaded is a String column, so any flag-like values are compared as text, not as a
            ''' Boolean.
            ''' </summary>
            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property

            ''' <summary>
            ''' vaHedgeTagKey is stored verbatim. Nothing in this row relates it to DEV_HedgeCurr.
            ''' </summary>
            Public Property vaHedgeTagKey As String
                Get
                    Return GetValue(Of String)("vaHedgeTagKey")
                End Get
                Set(ByVal value As String)
                    Me("vaHedgeTagKey") = value
                End Set
            End Property

            Public Property ValCode As String
                Get
                    Return GetValue(Of String)("ValCode")
                End Get
                Set(ByVal value As String)
                    Me("ValCode") = value
                End Set
            End Property

            ''' <summary>
            ''' WSProfit is the last typed property. The seven columns declared after it in the
            ''' table constructor can be reached only through the row indexer by name.
            ''' </summary>
            Public Property WSProfit As Decimal
                Get
                    Return GetValue(Of Decimal)("WSProfit")
                End Get
                Set(ByVal value As Decimal)
                    Me("WSProfit") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
