' Stand-in for the FoUTFPositionTrn table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Typed table backing FoUTFPositionTrnRow. Apart from its name and row type, its only
        ''' content is the column list in its constructor.
        ''' </summary>
        Public Class FoUTFPositionTrnDataTable
            Inherits FendarenDataTable(Of FoUTFPositionTrnRow)

            Public Sub New()
                ' Name/type pairs follow the table name, in the same order as the row properties
                ' below. Each property's literal key must match a name here, so adding a column
                ' means adding the pair and the property together, with the same type in both.
                MyBase.New("FoUTFPositionTrn", "ApprovedDate", GetType(DateTime), "BankCharges", GetType(Decimal), "BaseCommAmt", GetType(Decimal), "BaseCommRate", GetType(Double), "CancelBy", GetType(String), "CancelDate", GetType(DateTime), "CommAdj", GetType(Decimal), "CpgCommAmt", GetType(Decimal), "CpgUpFrAmt", GetType(Double), "DealerKeyInBy", GetType(String), "DealerKeyInDate", GetType(DateTime), "EPFTransactionCode", GetType(String), "ErrDesc", GetType(String), "ExchgRateSF", GetType(Double), "ExcludeCost", GetType(Boolean), "ExpSettleDate", GetType(DateTime), "FCNetProceed", GetType(Decimal), "FullRedemption", GetType(Boolean), "GrossProceed", GetType(Decimal), "GroupBy", GetType(String), "GroupDate", GetType(DateTime), "GSTAmount", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Mode", GetType(String), "NetInvAmt", GetType(Double), "NetProceed", GetType(Decimal), "OrderCurr", GetType(String), "OrderExRate", GetType(Double), "OrderProceed", GetType(Decimal), "OrderUnit", GetType(Decimal), "PRSContributeType", GetType(Int32), "qAgentCode", GetType(String), "qApprovalID", GetType(String), "qBankAccNo", GetType(String), "qBreachID", GetType(String), "qCampaignCode", GetType(String), "qChargeCode", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qGroupEmailID", GetType(String), "qOrderBreachID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "qUTFGroupID", GetType(String), "qUTFOrderID", GetType(String), "qUTFTrnID", GetType(String), "ReconKey", GetType(String), "ReleaseControl", GetType(String), "Remarks", GetType(String), "RptSendStatus", GetType(String), "SettleDate", GetType(DateTime), "SettleGroup", GetType(String), "SettleMethod", GetType(String), "SwitchFee", GetType(Decimal), "SwitchType", GetType(Int32), "SwithcInPerc", GetType(Double), "ThirdPartyRefId", GetType(String), "TradeDate", GetType(DateTime), "TranCost", GetType(Decimal), "TranPrice", GetType(Double), "TransferFee", GetType(Decimal), "TranUnit", GetType(Decimal), "UpfrontCharge", GetType(Decimal), "UpfrontRate", GetType(Double), "UpfrontRebate", GetType(Double), "Uploaded", GetType(String), "ValueDate", GetType(DateTime))
            End Sub

            Public Function NewFoUTFPositionTrnRow() As FoUTFPositionTrnRow
                ' CType throws InvalidCastException if the base NewRow returns a row that is not a
                ' FoUTFPositionTrnRow. On success the same object is returned, retyped.
                Return CType(NewRow(), FoUTFPositionTrnRow)
            End Function
        End Class

        Public Class FoUTFPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend means only this assembly constructs rows directly. Elsewhere, rows come from
            ''' NewFoUTFPositionTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every getter in this row reads through the base GetValue with the property's own
            ''' type as the type argument. Every setter writes through the name indexer with the
            ''' same literal, so a typo in either literal splits the getter and setter onto
            ''' different names.
            ''' </summary>
            Public Property ApprovedDate As Date
                Get
                    Return GetValue(Of Date)("ApprovedDate")
                End Get
                Set(ByVal value As Date)
                    ' ApprovedDate is a Date, a value type, so assigning Nothing passes #1/1/0001#
                    ' to the cell, not an empty value. The same holds for every Date property of
                    ' this row.
                    Me("ApprovedDate") = value
                End Set
            End Property

            ''' <summary>
            ''' BankCharges and the other Decimal amounts keep exact decimal digits, so 0.1D + 0.2D
            ''' stored here reads back as exactly 0.3.
            ''' </summary>
            Public Property BankCharges As Decimal
                Get
                    Return GetValue(Of Decimal)("BankCharges")
                End Get
                Set(ByVal value As Decimal)
                    Me("BankCharges") = value
                End Set
            End Property

            Public Property BaseCommAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("BaseCommAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("BaseCommAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' BaseCommRate is Double while BaseCommAmt is Decimal. In Visual Basic, Decimal times
            ''' Double yields Double, so 10000.5D * 0.015 gives the Double 150.0075. Storing that in
            ''' BaseCommAmt needs CDec, and converting a Double to Decimal keeps at most 15
            ''' significant digits.
            ''' </summary>
            Public Property BaseCommRate As Double
                Get
                    Return GetValue(Of Double)("BaseCommRate")
                End Get
                Set(ByVal value As Double)
                    Me("BaseCommRate") = value
                End Set
            End Property

            Public Property CancelBy As String
                Get
                    Return GetValue(Of String)("CancelBy")
                End Get
                Set(ByVal value As String)
                    Me("CancelBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Like the other Date properties, CancelDate set from Nothing holds #1/1/0001#. By
            ''' this property alone, that row cannot be told from one explicitly set to that date.
            ''' </summary>
            Public Property CancelDate As Date
                Get
                    Return GetValue(Of Date)("CancelDate")
                End Get
                Set(ByVal value As Date)
                    Me("CancelDate") = value
                End Set
            End Property

            ''' <summary>
            ''' CommAdj and CpgCommAmt are Decimal, like BaseCommAmt, so sums of the three stay in
            ''' Decimal with no conversion.
            ''' </summary>
            Public Property CommAdj As Decimal
                Get
                    Return GetValue(Of Decimal)("CommAdj")
                End Get
                Set(ByVal value As Decimal)
                    Me("CommAdj") = value
                End Set
            End Property

            Public Property CpgCommAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("CpgCommAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("CpgCommAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' CpgUpFrAmt is Double although CpgCommAmt is Decimal, so adding them yields a Double:
            ''' 12.5D + 0.1 gives 12.6 as Double.
            ''' </summary>
            Public Property CpgUpFrAmt As Double
                Get
                    Return GetValue(Of Double)("CpgUpFrAmt")
                End Get
                Set(ByVal value As Double)
                    Me("CpgUpFrAmt") = value
                End Set
            End Property

            Public Property DealerKeyInBy As String
                Get
                    Return GetValue(Of String)("DealerKeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("DealerKeyInBy") = value
                End Set
            End Property

            Public Property DealerKeyInDate As Date
                Get
                    Return GetValue(Of Date)("DealerKeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("DealerKeyInDate") = value
                End Set
            End Property

            Public Property EPFTransactionCode As String
                Get
                    Return GetValue(Of String)("EPFTransactionCode")
                End Get
                Set(ByVal value As String)
                    Me("EPFTransactionCode") = value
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
            ''' ExchgRateSF is Double, so a Decimal amount multiplied by it becomes Double: 100D *
            ''' 4.2 gives 420 as a Double, which needs CDec before going into a Decimal column.
            ''' </summary>
            Public Property ExchgRateSF As Double
                Get
                    Return GetValue(Of Double)("ExchgRateSF")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            ''' <summary>
            ''' Boolean column: assigning Nothing passes False, the same as an explicit False.
            ''' </summary>
            Public Property ExcludeCost As Boolean
                Get
                    Return GetValue(Of Boolean)("ExcludeCost")
                End Get
                Set(ByVal value As Boolean)
                    Me("ExcludeCost") = value
                End Set
            End Property

            Public Property ExpSettleDate As Date
                Get
                    Return GetValue(Of Date)("ExpSettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExpSettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' FCNetProceed and NetProceed are both Decimal, so arithmetic between them stays exact
            ''' and needs no conversion.
            ''' </summary>
            Public Property FCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("FCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("FCNetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' FullRedemption behaves like ExcludeCost, so Nothing arrives as False.
            ''' </summary>
            Public Property FullRedemption As Boolean
                Get
                    Return GetValue(Of Boolean)("FullRedemption")
                End Get
                Set(ByVal value As Boolean)
                    Me("FullRedemption") = value
                End Set
            End Property

            ''' <summary>
            ''' GrossProceed is Decimal. A value built from TranUnit and TranPrice is Double and
            ''' must go through CDec before it is assigned here.
            ''' </summary>
            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            Public Property GroupBy As String
                Get
                    Return GetValue(Of String)("GroupBy")
                End Get
                Set(ByVal value As String)
                    Me("GroupBy") = value
                End Set
            End Property

            Public Property GroupDate As Date
                Get
                    Return GetValue(Of Date)("GroupDate")
                End Get
                Set(ByVal value As Date)
                    Me("GroupDate") = value
                End Set
            End Property

            ''' <summary>
            ''' GSTAmount is Decimal, so a GST figure derived from a Double rate such as UpfrontRate
            ''' is Double until it is converted.
            ''' </summary>
            Public Property GSTAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("GSTAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("GSTAmount") = value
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

            Public Property Mode As String
                Get
                    Return GetValue(Of String)("Mode")
                End Get
                Set(ByVal value As String)
                    Me("Mode") = value
                End Set
            End Property

            ''' <summary>
            ''' NetInvAmt is Double, though most amount columns of this row are Decimal, so mixing
            ''' it with NetProceed or GrossProceed yields Double.
            ''' </summary>
            Public Property NetInvAmt As Double
                Get
                    Return GetValue(Of Double)("NetInvAmt")
                End Get
                Set(ByVal value As Double)
                    Me("NetInvAmt") = value
                End Set
            End Property

            Public Property NetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("NetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetProceed") = value
                End Set
            End Property

            Public Property OrderCurr As String
                Get
                    Return GetValue(Of String)("OrderCurr")
                End Get
                Set(ByVal value As String)
                    Me("OrderCurr") = value
                End Set
            End Property

            ''' <summary>
            ''' OrderExRate is Double like ExchgRateSF: OrderProceed times OrderExRate is a Double
            ''' and must be converted to be stored in a Decimal column.
            ''' </summary>
            Public Property OrderExRate As Double
                Get
                    Return GetValue(Of Double)("OrderExRate")
                End Get
                Set(ByVal value As Double)
                    Me("OrderExRate") = value
                End Set
            End Property

            Public Property OrderProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' OrderUnit and TranUnit are Decimal, so a unit count such as 1234.5678 keeps every
            ''' digit it is set with, up to Decimal's 28 to 29 significant digits.
            ''' </summary>
            Public Property OrderUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' PRSContributeType is Integer, so a value outside -2147483648 to 2147483647 cannot
            ''' reach the column: converting it to Integer overflows before the setter runs. Nothing
            ''' passes 0.
            ''' </summary>
            Public Property PRSContributeType As Integer
                Get
                    Return GetValue(Of Integer)("PRSContributeType")
                End Get
                Set(ByVal value As Integer)
                    Me("PRSContributeType") = value
                End Set
            End Property

            ''' <summary>
            ''' The q-prefixed String properties, qAgentCode through qUTFTrnID, are plain name-keyed
            ''' cells: the setter passes the String as given, with no conversion.
            ''' </summary>
            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            Public Property qApprovalID As String
                Get
                    Return GetValue(Of String)("qApprovalID")
                End Get
                Set(ByVal value As String)
                    Me("qApprovalID") = value
                End Set
            End Property

            Public Property qBankAccNo As String
                Get
                    Return GetValue(Of String)("qBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("qBankAccNo") = value
                End Set
            End Property

            Public Property qBreachID As String
                Get
                    Return GetValue(Of String)("qBreachID")
                End Get
                Set(ByVal value As String)
                    Me("qBreachID") = value
                End Set
            End Property

            Public Property qCampaignCode As String
                Get
                    Return GetValue(Of String)("qCampaignCode")
                End Get
                Set(ByVal value As String)
                    Me("qCampaignCode") = value
                End Set
            End Property

            Public Property qChargeCode As String
                Get
                    Return GetValue(Of String)("qChargeCode")
                End Get
                Set(ByVal value As String)
                    Me("qChargeCode") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            Public Property qGroupEmailID As String
                Get
                    Return GetValue(Of String)("qGroupEmailID")
                End Get
                Set(ByVal value As String)
                    Me("qGroupEmailID") = value
                End Set
            End Property

            Public Property qOrderBreachID As String
                Get
                    Return GetValue(Of String)("qOrderBreachID")
                End Get
                Set(ByVal value As String)
                    Me("qOrderBreachID") = value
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

            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property

            Public Property qUTFGroupID As String
                Get
                    Return GetValue(Of String)("qUTFGroupID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFGroupID") = value
                End Set
            End Property

            Public Property qUTFOrderID As String
                Get
                    Return GetValue(Of String)("qUTFOrderID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFOrderID") = value
                End Set
            End Property

            Public Property qUTFTrnID As String
                Get
                    Return GetValue(Of String)("qUTFTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFTrnID") = value
                End Set
            End Property

            ''' <summary>
            ''' ReconKey, like the other String properties, is passed to the indexer as given, so
            ''' any trimming or case rules must be applied by the caller.
            ''' </summary>
            Public Property ReconKey As String
                Get
                    Return GetValue(Of String)("ReconKey")
                End Get
                Set(ByVal value As String)
                    Me("ReconKey") = value
                End Set
            End Property

            Public Property ReleaseControl As String
                Get
                    Return GetValue(Of String)("ReleaseControl")
                End Get
                Set(ByVal value As String)
                    Me("ReleaseControl") = value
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

            Public Property RptSendStatus As String
                Get
                    Return GetValue(Of String)("RptSendStatus")
                End Get
                Set(ByVal value As String)
                    Me("RptSendStatus") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleDate and ExpSettleDate are separate Date columns, so setting one never changes
            ''' the other.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            Public Property SettleGroup As String
                Get
                    Return GetValue(Of String)("SettleGroup")
                End Get
                Set(ByVal value As String)
                    Me("SettleGroup") = value
                End Set
            End Property

            Public Property SettleMethod As String
                Get
                    Return GetValue(Of String)("SettleMethod")
                End Get
                Set(ByVal value As String)
                    Me("SettleMethod") = value
                End Set
            End Property

            Public Property SwitchFee As Decimal
                Get
                    Return GetValue(Of Decimal)("SwitchFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("SwitchFee") = value
                End Set
            End Property

            ''' <summary>
            ''' SwitchType is the row's other Integer column. Nothing passes 0, and Long values
            ''' beyond Int32 overflow on conversion.
            ''' </summary>
            Public Property SwitchType As Integer
                Get
                    Return GetValue(Of Integer)("SwitchType")
                End Get
                Set(ByVal value As Integer)
                    Me("SwitchType") = value
                End Set
            End Property

            ''' <summary>
            ''' The key must stay spelled SwithcInPerc, exactly as in the table constructor, or the
            ''' getter and setter miss the column. The value is a Double.
            ''' </summary>
            Public Property SwithcInPerc As Double
                Get
                    Return GetValue(Of Double)("SwithcInPerc")
                End Get
                Set(ByVal value As Double)
                    Me("SwithcInPerc") = value
                End Set
            End Property

            Public Property ThirdPartyRefId As String
                Get
                    Return GetValue(Of String)("ThirdPartyRefId")
                End Get
                Set(ByVal value As String)
                    Me("ThirdPartyRefId") = value
                End Set
            End Property

            ''' <summary>
            ''' TradeDate is a Date like ValueDate and SettleDate, so comparisons between them are
            ''' Date comparisons, not text ones.
            ''' </summary>
            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' TranCost is Decimal, so costs added to TransferFee or SwitchFee stay in Decimal.
            ''' </summary>
            Public Property TranCost As Decimal
                Get
                    Return GetValue(Of Decimal)("TranCost")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranCost") = value
                End Set
            End Property

            ''' <summary>
            ''' TranPrice is Double while TranUnit is Decimal, so TranUnit * TranPrice is a Double:
            ''' 1000D * 1.2345 gives 1234.5, which needs CDec before being stored in a Decimal
            ''' column such as GrossProceed.
            ''' </summary>
            Public Property TranPrice As Double
                Get
                    Return GetValue(Of Double)("TranPrice")
                End Get
                Set(ByVal value As Double)
                    Me("TranPrice") = value
                End Set
            End Property

            Public Property TransferFee As Decimal
                Get
                    Return GetValue(Of Decimal)("TransferFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("TransferFee") = value
                End Set
            End Property

            Public Property TranUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("TranUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' UpfrontCharge is Decimal but UpfrontRate and UpfrontRebate are Double, so a charge
            ''' computed from the rate, e.g. 5000D * 0.02 = 100, is Double until converted with
            ''' CDec.
            ''' </summary>
            Public Property UpfrontCharge As Decimal
                Get
                    Return GetValue(Of Decimal)("UpfrontCharge")
                End Get
                Set(ByVal value As Decimal)
                    Me("UpfrontCharge") = value
                End Set
            End Property

            Public Property UpfrontRate As Double
                Get
                    Return GetValue(Of Double)("UpfrontRate")
                End Get
                Set(ByVal value As Double)
                    Me("UpfrontRate") = value
                End Set
            End Property

            Public Property UpfrontRebate As Double
                Get
                    Return GetValue(Of Double)("UpfrontRebate")
                End Get
                Set(ByVal value As Double)
                    Me("UpfrontRebate") = value
                End Set
            End Property

            ''' <summary>
            ''' Uploaded is a String column, not Boolean, so any test of it compares text.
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
            ''' ValueDate, like the other Date properties, passes #1/1/0001# when assigned Nothing.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
