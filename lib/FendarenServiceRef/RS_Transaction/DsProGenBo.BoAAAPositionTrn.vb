' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table for BoAAAPositionTrn. NewBoAAAPositionTrnRow hands out rows whose properties
        ''' cover part of the declared columns.
        ''' </summary>
        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                ' The constructor declares forty-six columns. The first thirty-eight, alphabetical
                ' ignoring case, each have a property on BoAAAPositionTrnRow. The last eight, from
                ' DealerKeyInBy to qCDSAcc, break that order and have no property, so they sit at
                ' positions 38 to 45 (counting from 0) and are reachable only by name through the
                ' row indexer.
                MyBase.New("BoAAAPositionTrn", "AccDate", GetType(DateTime), "BCC", GetType(String), "BrokerageFee", GetType(Decimal), "ClearingFee", GetType(Decimal), "ContractNote", GetType(String), "ContraTrade", GetType(Int32), "CostFC", GetType(Double), "CostSC", GetType(Double), "ExchgRateSF", GetType(Double), "GSTRevCharge", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MasterBuyID", GetType(String), "MaturityDate", GetType(DateTime), "OtherFee", GetType(Decimal), "PayDate", GetType(DateTime), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "SalesTax", GetType(Decimal), "SCGrossProceed", GetType(Decimal), "SCNetProceed", GetType(Decimal), "StampDuty", GetType(Decimal), "TradeDate", GetType(DateTime), "TranAmortAccre", GetType(Decimal), "TranBuyCapital", GetType(Decimal), "TranExpenses", GetType(Decimal), "TranGains", GetType(Decimal), "TranPrice", GetType(Decimal), "TranProceed", GetType(Decimal), "TransactionLevy", GetType(Decimal), "TranSCControl", GetType(Decimal), "TranYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "VAT", GetType(Decimal), "VATF", GetType(Decimal), "DealerKeyInBy", GetType(String),  "Edited", GetType(String),  "ParcelID", GetType(String),  "SettCurrency", GetType(String), "SettFlag", GetType(String), "TranIncome", GetType(Decimal), "ValueDate", GetType(DateTime), "qCDSAcc", GetType(String))
            End Sub

            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                ' This throws InvalidCastException if the base NewRow returns anything other than
                ' a BoAAAPositionTrnRow.
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The Friend constructor taking a DataRowBuilder means rows come from the table's
            ''' NewRow path, not from New in outside code.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property in this class follows one pattern: Get calls GetValue(Of T) with the
            ''' column name, and Set writes through the row's default indexer. Each property type
            ''' matches the type given in the constructor, and a misspelt name fails only at run
            ''' time.
            ''' </summary>
            Public Property AccDate As Date
                Get
                    Return GetValue(Of Date)("AccDate")
                End Get
                Set(ByVal value As Date)
                    Me("AccDate") = value
                End Set
            End Property

            ''' <summary>
            ''' BCC, ContractNote, GSTRevCharge and MasterBuyID are String columns, so even
            ''' flag-like values among them are compared as text.
            ''' </summary>
            Public Property BCC As String
                Get
                    Return GetValue(Of String)("BCC")
                End Get
                Set(ByVal value As String)
                    Me("BCC") = value
                End Set
            End Property

            ''' <summary>
            ''' BrokerageFee and the other fee, tax and proceed columns are Decimal. Decimal holds
            ''' values like 0.1 exactly, so 0.1D added three times is exactly 0.3D.
            ''' </summary>
            Public Property BrokerageFee As Decimal
                Get
                    Return GetValue(Of Decimal)("BrokerageFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("BrokerageFee") = value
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

            Public Property ContractNote As String
                Get
                    Return GetValue(Of String)("ContractNote")
                End Get
                Set(ByVal value As String)
                    Me("ContractNote") = value
                End Set
            End Property

            ''' <summary>
            ''' ContraTrade is an Int32 column, not a Boolean, so tests on it compare numbers.
            ''' </summary>
            Public Property ContraTrade As Integer
                Get
                    Return GetValue(Of Integer)("ContraTrade")
                End Get
                Set(ByVal value As Integer)
                    Me("ContraTrade") = value
                End Set
            End Property

            ''' <summary>
            ''' CostFC, CostSC and ExchgRateSF are the Double columns in this table. Mixing them
            ''' with the Decimal columns yields a Double: 1.10D + 100.0 gives the Double 101.1.
            ''' Storing that in a Decimal property needs CDec under Option Strict On.
            ''' </summary>
            Public Property CostFC As Double
                Get
                    Return GetValue(Of Double)("CostFC")
                End Get
                Set(ByVal value As Double)
                    Me("CostFC") = value
                End Set
            End Property

            Public Property CostSC As Double
                Get
                    Return GetValue(Of Double)("CostSC")
                End Get
                Set(ByVal value As Double)
                    Me("CostSC") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRateSF is a Double. A product such as CostFC times ExchgRateSF stays a Double
            ''' until it is converted explicitly.
            ''' </summary>
            Public Property ExchgRateSF As Double
                Get
                    Return GetValue(Of Double)("ExchgRateSF")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            Public Property GSTRevCharge As String
                Get
                    Return GetValue(Of String)("GSTRevCharge")
                End Get
                Set(ByVal value As String)
                    Me("GSTRevCharge") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate match the columns of the same name in BoEqtEvtDeclareTrn, so
            ''' values pass straight between the two row types.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInDate, AccDate, MaturityDate, PayDate and TradeDate map onto DateTime columns
            ''' through VB Date, which is the same type.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property MasterBuyID As String
                Get
                    Return GetValue(Of String)("MasterBuyID")
                End Get
                Set(ByVal value As String)
                    Me("MasterBuyID") = value
                End Set
            End Property

            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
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

            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPCode, qEventTrxID, qFundCode, qStockCode and qTrnCode are String codes. The table
            ''' sets no key, so none of them is held unique.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qEventTrxID As String
                Get
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode has the same name and type as in BoAAAPositionMstHst and the freeze
            ''' tables, so values compare directly.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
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

            ''' <summary>
            ''' SalesTax is a Decimal, like StampDuty, TransactionLevy, VAT and VATF, so sums of
            ''' these columns stay exact without any conversion.
            ''' </summary>
            Public Property SalesTax As Decimal
                Get
                    Return GetValue(Of Decimal)("SalesTax")
                End Get
                Set(ByVal value As Decimal)
                    Me("SalesTax") = value
                End Set
            End Property

            ''' <summary>
            ''' SCGrossProceed and SCNetProceed are separate Decimal columns. Setting one does not
            ''' recompute the other; callers keep them consistent themselves.
            ''' </summary>
            Public Property SCGrossProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCGrossProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCGrossProceed") = value
                End Set
            End Property

            Public Property SCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCNetProceed") = value
                End Set
            End Property

            Public Property StampDuty As Decimal
                Get
                    Return GetValue(Of Decimal)("StampDuty")
                End Get
                Set(ByVal value As Decimal)
                    Me("StampDuty") = value
                End Set
            End Property

            ''' <summary>
            ''' TradeDate is written independently of AccDate, PayDate and the other dates. No
            ''' setter here checks the order between them.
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
            ''' TranAmortAccre, TranBuyCapital, TranExpenses, TranGains, TranPrice, TranProceed and
            ''' TranSCControl are all Decimal columns, each written independently. TranIncome, also
            ''' Decimal, has no property and must be set by name.
            ''' </summary>
            Public Property TranAmortAccre As Decimal
                Get
                    Return GetValue(Of Decimal)("TranAmortAccre")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranAmortAccre") = value
                End Set
            End Property

            Public Property TranBuyCapital As Decimal
                Get
                    Return GetValue(Of Decimal)("TranBuyCapital")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranBuyCapital") = value
                End Set
            End Property

            Public Property TranExpenses As Decimal
                Get
                    Return GetValue(Of Decimal)("TranExpenses")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranExpenses") = value
                End Set
            End Property

            Public Property TranGains As Decimal
                Get
                    Return GetValue(Of Decimal)("TranGains")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranGains") = value
                End Set
            End Property

            Public Property TranPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("TranPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranPrice") = value
                End Set
            End Property

            Public Property TranProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("TranProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranProceed") = value
                End Set
            End Property

            Public Property TransactionLevy As Decimal
                Get
                    Return GetValue(Of Decimal)("TransactionLevy")
                End Get
                Set(ByVal value As Decimal)
                    Me("TransactionLevy") = value
                End Set
            End Property

            Public Property TranSCControl As Decimal
                Get
                    Return GetValue(Of Decimal)("TranSCControl")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranSCControl") = value
                End Set
            End Property

            ''' <summary>
            ''' TranYTM is a Decimal, unlike the rate columns in BoEqtEvtDeclareTrn, which are
            ''' Doubles. Comparing the two kinds needs a conversion.
            ''' </summary>
            Public Property TranYTM As Decimal
                Get
                    Return GetValue(Of Decimal)("TranYTM")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranYTM") = value
                End Set
            End Property

            ''' <summary>
            ''' UnitFaceValue has the same name and Decimal type as in BoAAAPositionMstHst, so
            ''' values copy across without conversion.
            ''' </summary>
            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property

            Public Property VAT As Decimal
                Get
                    Return GetValue(Of Decimal)("VAT")
                End Get
                Set(ByVal value As Decimal)
                    Me("VAT") = value
                End Set
            End Property

            ''' <summary>
            ''' VATF is the last property. Columns declared after it in the constructor, such as
            ''' ParcelID and SettFlag, are reached only as row("ParcelID") and the like.
            ''' </summary>
            Public Property VATF As Decimal
                Get
                    Return GetValue(Of Decimal)("VATF")
                End Get
                Set(ByVal value As Decimal)
                    Me("VATF") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
