' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' The generic argument names BoAAAPositionTrnRow as the row type, and
        ''' NewBoAAAPositionTrnRow depends on that pairing when it casts the result of NewRow.
        ''' </summary>
        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                ' The base constructor takes the table name first, then alternating column names
                ' and types, 45 pairs here. Each name string must match exactly the string a row
                ' property passes to GetValue and the indexer, so renaming a column means changing
                ' both places. Only the first 25 columns, AccDate through VAT, have typed
                ' properties. KeyInBy through qVoucherID are read by name on the row. Amounts are
                ' split between Decimal and Double: SCGrossProceed is Double, for example, while
                ' SCNetProceed is Decimal.
                MyBase.New("BoAAAPositionTrn", "AccDate", GetType(DateTime), "BrokerageFee", GetType(Decimal), "ClearingFee", GetType(Decimal), "CummCost", GetType(Double), "CummFV", GetType(Double), "ExchgRateSF", GetType(Double), "fTranRefPrice", GetType(Decimal), "OtherFee", GetType(Decimal), "qEventTrxID", GetType(String), "qTrnCode", GetType(String), "Remarks", GetType(String), "SCGrossProceed", GetType(Double), "SCNetProceed", GetType(Decimal), "StampDuty", GetType(Decimal), "TranAmortAccre", GetType(Double), "TranBuyCapital", GetType(Double), "TranExpenses", GetType(Double), "TranFXGnL", GetType(Double), "TranGains", GetType(Decimal), "TranIncome", GetType(Decimal), "TranPreAcq", GetType(Double), "TranProceed", GetType(Decimal), "TranSCControl", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "VAT", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "MasterBuyID", GetType(String), "MaturityDate", GetType(DateTime), "ParcelID", GetType(String), "RevDate", GetType(DateTime), "SettCurrency", GetType(String), "SettFlag", GetType(String), "SettleAmt", GetType(Decimal), "SettleBankAcc", GetType(String), "SettleDate", GetType(DateTime), "TradeDate", GetType(DateTime), "TranYTM", GetType(Decimal), "ValueDate", GetType(DateTime), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String), "qSettleID", GetType(String), "qVoucherID", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a row already typed for this table, so callers can set AccDate, VAT and the
            ''' other properties without casting.
            ''' </summary>
            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                ' CType throws InvalidCastException if NewRow returns a row of any other type, so
                ' a mismatch between the generic argument and the row class fails here instead of
                ' later.
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Exposes the table's columns as typed properties. Every getter reads through GetValue(Of
        ''' T) and every setter writes through the row's string indexer, both keyed by the column
        ''' name string.
        ''' </summary>
        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly, and a DataRowBuilder only comes from
            ''' a DataTable, so rows are made through NewBoAAAPositionTrnRow and not with New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Date in Visual Basic is the same type as DateTime, so this property matches the
            ''' DateTime column registered for AccDate without conversion.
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
            ''' BrokerageFee, ClearingFee, OtherFee and StampDuty are all Decimal, so adding them
            ''' together stays in Decimal and keeps exact decimal digits.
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

            ''' <summary>
            ''' CummCost and CummFV are Double. Mixing them with a Decimal property such as
            ''' TranProceed widens the Decimal to Double, so the result is a Double and can show
            ''' binary rounding: 0.1 plus 0.2 in Double gives 0.30000000000000004.
            ''' </summary>
            Public Property CummCost As Double
                Get
                    Return GetValue(Of Double)("CummCost")
                End Get
                Set(ByVal value As Double)
                    Me("CummCost") = value
                End Set
            End Property

            Public Property CummFV As Double
                Get
                    Return GetValue(Of Double)("CummFV")
                End Get
                Set(ByVal value As Double)
                    Me("CummFV") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRateSF is Double here, while the ExchgRate column of
            ''' pv_BoAAAPositionTrnSelectUnSettleTrn is Decimal. Assigning this value to a Decimal
            ''' needs CDec when Option Strict is On, because Double to Decimal is a narrowing
            ''' conversion.
            ''' </summary>
            Public Property ExchgRateSF As Double
                Get
                    Return GetValue(Of Double)("ExchgRateSF")
                End Get
                Set(ByVal value As Double)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            Public Property fTranRefPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("fTranRefPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("fTranRefPrice") = value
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
            ''' qEventTrxID and qTrnCode are stored as String, so comparing or sorting them is a
            ''' string comparison, where "10" comes before "9".
            ''' </summary>
            Public Property qEventTrxID As String
                Get
                    Return GetValue(Of String)("qEventTrxID")
                End Get
                Set(ByVal value As String)
                    Me("qEventTrxID") = value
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

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            ''' <summary>
            ''' SCGrossProceed is Double but SCNetProceed below is Decimal, so SCGrossProceed -
            ''' SCNetProceed is computed in Double. For example, 1000.5 minus 1000.25D converts the
            ''' Decimal to Double and yields 0.25 as a Double.
            ''' </summary>
            Public Property SCGrossProceed As Double
                Get
                    Return GetValue(Of Double)("SCGrossProceed")
                End Get
                Set(ByVal value As Double)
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
            ''' TranAmortAccre, TranBuyCapital, TranExpenses, TranFXGnL and TranPreAcq are Double,
            ''' while TranGains, TranIncome, TranProceed and TranSCControl are Decimal. A total
            ''' taken over both groups ends up as Double.
            ''' </summary>
            Public Property TranAmortAccre As Double
                Get
                    Return GetValue(Of Double)("TranAmortAccre")
                End Get
                Set(ByVal value As Double)
                    Me("TranAmortAccre") = value
                End Set
            End Property

            Public Property TranBuyCapital As Double
                Get
                    Return GetValue(Of Double)("TranBuyCapital")
                End Get
                Set(ByVal value As Double)
                    Me("TranBuyCapital") = value
                End Set
            End Property

            Public Property TranExpenses As Double
                Get
                    Return GetValue(Of Double)("TranExpenses")
                End Get
                Set(ByVal value As Double)
                    Me("TranExpenses") = value
                End Set
            End Property

            Public Property TranFXGnL As Double
                Get
                    Return GetValue(Of Double)("TranFXGnL")
                End Get
                Set(ByVal value As Double)
                    Me("TranFXGnL") = value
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

            Public Property TranIncome As Decimal
                Get
                    Return GetValue(Of Decimal)("TranIncome")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranIncome") = value
                End Set
            End Property

            Public Property TranPreAcq As Double
                Get
                    Return GetValue(Of Double)("TranPreAcq")
                End Get
                Set(ByVal value As Double)
                    Me("TranPreAcq") = value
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

            Public Property TranSCControl As Decimal
                Get
                    Return GetValue(Of Decimal)("TranSCControl")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranSCControl") = value
                End Set
            End Property

            ''' <summary>
            ''' UnitFaceValue is Decimal here and in each other table of this dataset that registers
            ''' it, so the value copies between those rows without conversion.
            ''' </summary>
            Public Property UnitFaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitFaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitFaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' VAT is the last typed property. Columns registered after it in the constructor, such
            ''' as SettleDate or qFundCode, must be read through the row's string indexer and
            ''' converted by the caller.
            ''' </summary>
            Public Property VAT As Decimal
                Get
                    Return GetValue(Of Decimal)("VAT")
                End Get
                Set(ByVal value As Decimal)
                    Me("VAT") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
