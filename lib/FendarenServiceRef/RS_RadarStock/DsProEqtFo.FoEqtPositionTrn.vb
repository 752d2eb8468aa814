' Stand-in for the FoEqtPositionTrn table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table whose row class, FoEqtPositionTrnRow, is given as the generic argument of
        ''' FendarenDataTable; every column of the other two tables in this dataset except Omnibus
        ''' also appears in this one.
        ''' </summary>
        Public Class FoEqtPositionTrnDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrnRow)

            ''' <summary>
            ''' The whole schema is fixed in this one call, so a table created with New already
            ''' holds every column the row properties name; no other code in these files adds or
            ''' removes columns.
            ''' </summary>
            Public Sub New()
                ' After the table name, the arguments alternate a column name and its type, one
                ' column per pair. A row property only works if its string matches a name here and
                ' its declared type matches the paired GetType, for example AlloCost with Decimal
                ' or CDOrder with Int32. The last twelve pairs, AccrualCurrency through qExpType,
                ' have no typed property in FoEqtPositionTrnRow, so those columns are read and
                ' written only through the row's string indexer. A new column needs a pair here
                ' and, for typed access, a matching property.
                MyBase.New("FoEqtPositionTrn", "AlloCost", GetType(Decimal), "AlloMv", GetType(Decimal), "AlloPrice", GetType(Decimal), "AlloQty", GetType(Decimal), "ApprovedBy", GetType(String), "ApprovedDate", GetType(DateTime), "BrokerageFee", GetType(Decimal), "CDOrder", GetType(Int32), "ClearingFee", GetType(Decimal), "CrossTrade", GetType(Int32), "CustodianCode", GetType(String), "DealerKeyInBy", GetType(String), "DealerKeyInDate", GetType(DateTime), "ErrDesc", GetType(String), "ExchgRateSF", GetType(Decimal), "FXCurrency", GetType(String), "FXNetProceed", GetType(Double), "FXRate", GetType(Decimal), "GrossProceed", GetType(Decimal), "GSTRevCharge", GetType(Double), "GTC", GetType(Int32), "Inactive", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MarriedBroRate", GetType(Decimal), "MarriedDeal", GetType(String), "NetProceed", GetType(Decimal), "OmgeoFlag", GetType(String), "OrderChannel", GetType(String), "OrderCost", GetType(Decimal), "OrderGrpID", GetType(String), "OrderMV", GetType(Decimal), "OrderPrice", GetType(Decimal), "OrderQty", GetType(Decimal), "OtherFee", GetType(Decimal), "qAlloBreachID", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qInstructionID", GetType(String), "qIssuerCode", GetType(String), "qIssuerGrpCode", GetType(String), "qManagerCode", GetType(String), "qOrderBreachID", GetType(String), "qOrderID", GetType(String), "qStkTrnID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Remark", GetType(String), "SalesTax", GetType(Double), "SettCurrency", GetType(String), "SettleDate", GetType(DateTime), "StampDuty", GetType(Double), "TradeDate", GetType(DateTime), "TransactionLevy", GetType(Double), "Uploaded", GetType(String), "ValueDate", GetType(DateTime), "VAT", GetType(Decimal), "VATF", GetType(Double), "VWAP", GetType(String), "WSPrice", GetType(Double), "WSProfit", GetType(Decimal), "WSSettledValue", GetType(Decimal), "AccrualCurrency", GetType(String), "AgentName", GetType(String), "CashAvailable", GetType(String), "GvColManager", GetType(String), "InvoiceDate", GetType(DateTime), "MngRebate", GetType(String), "OPE", GetType(String), "PayCurrency", GetType(String), "PaymentDate", GetType(DateTime), "SST_GST", GetType(String), "qAgentCode", GetType(String), "qExpType", GetType(String))
            End Sub

            Public Function NewFoEqtPositionTrnRow() As FoEqtPositionTrnRow
                ' CType throws InvalidCastException if NewRow hands back anything other than a
                ' FoEqtPositionTrnRow, so the base table has to build rows of the type named in
                ' its generic argument.
                Return CType(NewRow(), FoEqtPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property maps one column: the getter calls GetValue(Of T) with the column name and
        ''' the setter assigns through the row's default indexer with the same name. That string
        ''' literal is the only link to the schema in FoEqtPositionTrnDataTable, so renaming a
        ''' property changes nothing in the table, but changing its string breaks access to the
        ''' column.
        ''' </summary>
        Public Class FoEqtPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, and only the owning table can create
            ''' a DataRowBuilder, so new rows are obtained from NewFoEqtPositionTrnRow rather than
            ''' built directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Decimal is a value type, so this setter always writes a number; giving the column an
            ''' empty value needs Me("AlloCost") = DBNull.Value instead. The same holds for every
            ''' Decimal, Double, Integer and Date property in this class.
            ''' </summary>
            Public Property AlloCost As Decimal
                Get
                    ' The type argument has to agree with the column's registered type, Decimal;
                    ' what comes back for an empty cell is decided inside GetValue in
                    ' FendarenDataRow, not in this getter.
                    Return GetValue(Of Decimal)("AlloCost")
                End Get
                Set(ByVal value As Decimal)
                    ' The column is looked up by name at run time, so a mistyped string here still
                    ' compiles and only fails when the setter runs.
                    Me("AlloCost") = value
                End Set
            End Property

            Public Property AlloMv As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloMv")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloMv") = value
                End Set
            End Property

            Public Property AlloPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' AlloQty is Decimal here and in FoEqtPositionTrn_CTM but Double in
            ''' FoEqtPositionTrnHst, so moving a quantity from this row into a history row passes
            ''' through a Double.
            ''' </summary>
            Public Property AlloQty As Decimal
                Get
                    Return GetValue(Of Decimal)("AlloQty")
                End Get
                Set(ByVal value As Decimal)
                    Me("AlloQty") = value
                End Set
            End Property

            ''' <summary>
            ''' ApprovedBy and the other String properties take a reference type, so, unlike the
            ''' numeric and date properties, their setters accept Nothing.
            ''' </summary>
            Public Property ApprovedBy As String
                Get
                    Return GetValue(Of String)("ApprovedBy")
                End Get
                Set(ByVal value As String)
                    Me("ApprovedBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is the VB name for DateTime, the type registered for this column, so the value
            ''' is stored without conversion.
            ''' </summary>
            Public Property ApprovedDate As Date
                Get
                    Return GetValue(Of Date)("ApprovedDate")
                End Get
                Set(ByVal value As Date)
                    Me("ApprovedDate") = value
                End Set
            End Property

            ''' <summary>
            ''' BrokerageFee, ClearingFee and OtherFee are Decimal here and in FoEqtPositionTrn_CTM
            ''' but Double in FoEqtPositionTrnHst; Decimal to Double is a widening conversion in VB,
            ''' so copying them into a history row compiles without a cast.
            ''' </summary>
            Public Property BrokerageFee As Decimal
                Get
                    Return GetValue(Of Decimal)("BrokerageFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("BrokerageFee") = value
                End Set
            End Property

            ''' <summary>
            ''' CDOrder, CrossTrade, GTC and Inactive are registered as Int32 and exposed as
            ''' Integer, which is the same type under its VB name.
            ''' </summary>
            Public Property CDOrder As Integer
                Get
                    Return GetValue(Of Integer)("CDOrder")
                End Get
                Set(ByVal value As Integer)
                    Me("CDOrder") = value
                End Set
            End Property

            Public Property ClearingFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ClearingFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ClearingFee") = value
                End Set
            End Property

            Public Property CrossTrade As Integer
                Get
                    Return GetValue(Of Integer)("CrossTrade")
                End Get
                Set(ByVal value As Integer)
                    Me("CrossTrade") = value
                End Set
            End Property

            Public Property CustodianCode As String
                Get
                    Return GetValue(Of String)("CustodianCode")
                End Get
                Set(ByVal value As String)
                    Me("CustodianCode") = value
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

            Public Property ErrDesc As String
                Get
                    Return GetValue(Of String)("ErrDesc")
                End Get
                Set(ByVal value As String)
                    Me("ErrDesc") = value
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

            Public Property FXCurrency As String
                Get
                    Return GetValue(Of String)("FXCurrency")
                End Get
                Set(ByVal value As String)
                    Me("FXCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' FXNetProceed is Double while NetProceed and GrossProceed are Decimal; VB evaluates a
            ''' Decimal and a Double together as Double, so NetProceed + FXNetProceed gives a Double
            ''' even when both hold exact-looking amounts.
            ''' </summary>
            Public Property FXNetProceed As Double
                Get
                    Return GetValue(Of Double)("FXNetProceed")
                End Get
                Set(ByVal value As Double)
                    Me("FXNetProceed") = value
                End Set
            End Property

            Public Property FXRate As Decimal
                Get
                    Return GetValue(Of Decimal)("FXRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("FXRate") = value
                End Set
            End Property

            Public Property GrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' GSTRevCharge, SalesTax, StampDuty, TransactionLevy, VATF and WSPrice are the Double
            ''' columns of this table, while VAT and the fee columns are Decimal, so any sum of one
            ''' of these with VAT comes out as Double.
            ''' </summary>
            Public Property GSTRevCharge As Double
                Get
                    Return GetValue(Of Double)("GSTRevCharge")
                End Get
                Set(ByVal value As Double)
                    Me("GSTRevCharge") = value
                End Set
            End Property

            Public Property GTC As Integer
                Get
                    Return GetValue(Of Integer)("GTC")
                End Get
                Set(ByVal value As Integer)
                    Me("GTC") = value
                End Set
            End Property

            Public Property Inactive As Integer
                Get
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    Me("Inactive") = value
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

            Public Property MarriedBroRate As Decimal
                Get
                    Return GetValue(Of Decimal)("MarriedBroRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("MarriedBroRate") = value
                End Set
            End Property

            Public Property MarriedDeal As String
                Get
                    Return GetValue(Of String)("MarriedDeal")
                End Get
                Set(ByVal value As String)
                    Me("MarriedDeal") = value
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

            Public Property OmgeoFlag As String
                Get
                    Return GetValue(Of String)("OmgeoFlag")
                End Get
                Set(ByVal value As String)
                    Me("OmgeoFlag") = value
                End Set
            End Property

            Public Property OrderChannel As String
                Get
                    Return GetValue(Of String)("OrderChannel")
                End Get
                Set(ByVal value As String)
                    Me("OrderChannel") = value
                End Set
            End Property

            Public Property OrderCost As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderCost")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderCost") = value
                End Set
            End Property

            Public Property OrderGrpID As String
                Get
                    Return GetValue(Of String)("OrderGrpID")
                End Get
                Set(ByVal value As String)
                    Me("OrderGrpID") = value
                End Set
            End Property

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

            ''' <summary>
            ''' OrderQty, OrderPrice, OrderMV and OrderCost are all Decimal, so arithmetic among
            ''' them stays in Decimal; for example 1000 times 2.35 gives exactly 2350.00, keeping
            ''' the two decimal places of the price.
            ''' </summary>
            Public Property OrderQty As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderQty")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderQty") = value
                End Set
            End Property

            Public Property OtherFee As Decimal
                Get
                    Return GetValue(Of Decimal)("OtherFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("OtherFee") = value
                End Set
            End Property

            ''' <summary>
            ''' Every column whose name begins with q is a String, here and in both other tables;
            ''' the property names repeat the column names letter for letter, lowercase prefix
            ''' included.
            ''' </summary>
            Public Property qAlloBreachID As String
                Get
                    Return GetValue(Of String)("qAlloBreachID")
                End Get
                Set(ByVal value As String)
                    Me("qAlloBreachID") = value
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

            Public Property qInstructionID As String
                Get
                    Return GetValue(Of String)("qInstructionID")
                End Get
                Set(ByVal value As String)
                    Me("qInstructionID") = value
                End Set
            End Property

            Public Property qIssuerCode As String
                Get
                    Return GetValue(Of String)("qIssuerCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerCode") = value
                End Set
            End Property

            Public Property qIssuerGrpCode As String
                Get
                    Return GetValue(Of String)("qIssuerGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qIssuerGrpCode") = value
                End Set
            End Property

            Public Property qManagerCode As String
                Get
                    Return GetValue(Of String)("qManagerCode")
                End Get
                Set(ByVal value As String)
                    Me("qManagerCode") = value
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

            Public Property qOrderID As String
                Get
                    Return GetValue(Of String)("qOrderID")
                End Get
                Set(ByVal value As String)
                    Me("qOrderID") = value
                End Set
            End Property

            ''' <summary>
            ''' qStkTrnID and qTrnCode are the only q columns present in all three tables, both as
            ''' String.
            ''' </summary>
            Public Property qStkTrnID As String
                Get
                    Return GetValue(Of String)("qStkTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qStkTrnID") = value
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

            Public Property Remark As String
                Get
                    Return GetValue(Of String)("Remark")
                End Get
                Set(ByVal value As String)
                    Me("Remark") = value
                End Set
            End Property

            ''' <summary>
            ''' SalesTax is Double here but Decimal in FoEqtPositionTrnHst; Double to Decimal is
            ''' narrowing, so copying it there needs CDec when Option Strict is On.
            ''' </summary>
            Public Property SalesTax As Double
                Get
                    Return GetValue(Of Double)("SalesTax")
                End Get
                Set(ByVal value As Double)
                    Me("SalesTax") = value
                End Set
            End Property

            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleDate is a Date column in all three tables; it, TradeDate and ValueDate cannot
            ''' be set empty through these typed setters.
            ''' </summary>
            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    Me("SettleDate") = value
                End Set
            End Property

            ''' <summary>
            ''' StampDuty is Double here and in FoEqtPositionTrnHst but Decimal in
            ''' FoEqtPositionTrn_CTM, so the three tables do not share one type for it.
            ''' </summary>
            Public Property StampDuty As Double
                Get
                    Return GetValue(Of Double)("StampDuty")
                End Get
                Set(ByVal value As Double)
                    Me("StampDuty") = value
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

            ''' <summary>
            ''' TransactionLevy is Double here but Decimal in FoEqtPositionTrnHst, the same
            ''' narrowing direction as SalesTax.
            ''' </summary>
            Public Property TransactionLevy As Double
                Get
                    Return GetValue(Of Double)("TransactionLevy")
                End Get
                Set(ByVal value As Double)
                    Me("TransactionLevy") = value
                End Set
            End Property

            ''' <summary>
            ''' Uploaded and OmgeoFlag are Strings in this table and in FoEqtPositionTrnHst, not
            ''' Booleans, so any test of them compares text.
            ''' </summary>
            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property

            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

            ''' <summary>
            ''' VAT is Decimal here and in FoEqtPositionTrn_CTM but Double in FoEqtPositionTrnHst;
            ''' VATF below runs the other way, Double here and Decimal there.
            ''' </summary>
            Public Property VAT As Decimal
                Get
                    Return GetValue(Of Decimal)("VAT")
                End Get
                Set(ByVal value As Decimal)
                    Me("VAT") = value
                End Set
            End Property

            Public Property VATF As Double
                Get
                    Return GetValue(Of Double)("VATF")
                End Get
                Set(ByVal value As Double)
                    Me("VATF") = value
                End Set
            End Property

            ''' <summary>
            ''' VWAP is stored as a String although the price columns are numeric, so comparing it
            ''' with OrderPrice or WSPrice requires parsing it first.
            ''' </summary>
            Public Property VWAP As String
                Get
                    Return GetValue(Of String)("VWAP")
                End Get
                Set(ByVal value As String)
                    Me("VWAP") = value
                End Set
            End Property

            ''' <summary>
            ''' WSPrice is Double while WSProfit and WSSettledValue below are Decimal, so combining
            ''' them yields a Double.
            ''' </summary>
            Public Property WSPrice As Double
                Get
                    Return GetValue(Of Double)("WSPrice")
                End Get
                Set(ByVal value As Double)
                    Me("WSPrice") = value
                End Set
            End Property

            Public Property WSProfit As Decimal
                Get
                    Return GetValue(Of Decimal)("WSProfit")
                End Get
                Set(ByVal value As Decimal)
                    Me("WSProfit") = value
                End Set
            End Property

            Public Property WSSettledValue As Decimal
                Get
                    Return GetValue(Of Decimal)("WSSettledValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("WSSettledValue") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
