' Stand-in for the BoAAAUPricingTrn table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        Public Class BoAAAUPricingTrnDataTable
            Inherits FendarenDataTable(Of BoAAAUPricingTrnRow)

            Public Sub New()
                MyBase.New("BoAAAUPricingTrn", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "CloseFlag", GetType(String), "NAV", GetType(Decimal), "GAV", GetType(Decimal), "BuyPrice", GetType(Decimal), "SellPrice", GetType(Decimal), "ValPrice", GetType(Decimal), "ValPriceBF", GetType(Decimal), "TotalUnits", GetType(Decimal), "UnitsCreated", GetType(Decimal), "DistriStatus", GetType(String), "PubPriceRnding", GetType(Int32), "UnitRatio", GetType(Decimal), "ExchgRate", GetType(Decimal), "RefFundCode", GetType(String), "qCurrencyCode", GetType(String), "UPMethod", GetType(Int32), "ExtFlag", GetType(Int32), "CheckZero", GetType(Double), "CheckTB", GetType(Double), "CheckBS", GetType(Double), "CheckZeroAll", GetType(Double), "CheckBFTB", GetType(Double), "CheckVal", GetType(Int32), "PriceChange", GetType(Double), "PriceChangeChk", GetType(Double), "Remarks", GetType(String), "UnitCreationSettLag", GetType(Int32), "UnitCancellationSettLag", GetType(Int32), "MngFeeRate", GetType(Decimal), "TrusteeFeeRate", GetType(Decimal), "CustodianFeeRate", GetType(Decimal), "BrokerageFeeRate", GetType(Decimal), "OthCharges1Rate", GetType(Decimal), "LicenseFeeRate", GetType(Decimal), "AUMCharges1Rate", GetType(Decimal), "AUMCharges2Rate", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                SetPrimaryKey("qFundCode", "qValDate")
            End Sub

            Public Function NewBoAAAUPricingTrnRow() As BoAAAUPricingTrnRow
                Return CType(NewRow(), BoAAAUPricingTrnRow)
            End Function
        End Class

        Public Class BoAAAUPricingTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are not built directly. They come from NewBoAAAUPricingTrnRow, where the table
            ''' supplies the builder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    ' qFundCode and qValDate form the key. Fund F valued on two dates gives two
                    ' rows; a second row for F on the same qValDate repeats an existing key.
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    ' A key column typed DateTime: 31 March at 00:00 and 31 March at 17:30 are
                    ' different keys, so callers that mean whole days must strip the time before
                    ' assigning.
                    Me("qValDate") = value
                End Set
            End Property

            Public Property CloseFlag As String
                Get
                    Return GetValue(Of String)("CloseFlag")
                End Get
                Set(ByVal value As String)
                    ' CloseFlag is held as String, not Boolean. The class puts no limit on which
                    ' strings it accepts.
                    Me("CloseFlag") = value
                End Set
            End Property

            Public Property NAV As Decimal
                Get
                    Return GetValue(Of Decimal)("NAV")
                End Get
                Set(ByVal value As Decimal)
                    ' NAV, GAV and the four price columns are all Decimal. Keeping them Decimal
                    ' avoids the binary rounding that the Double check columns further down are
                    ' subject to.
                    Me("NAV") = value
                End Set
            End Property

            Public Property GAV As Decimal
                Get
                    Return GetValue(Of Decimal)("GAV")
                End Get
                Set(ByVal value As Decimal)
                    Me("GAV") = value
                End Set
            End Property

            Public Property BuyPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property SellPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("SellPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SellPrice") = value
                End Set
            End Property

            Public Property ValPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("ValPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("ValPrice") = value
                End Set
            End Property

            Public Property ValPriceBF As Decimal
                Get
                    Return GetValue(Of Decimal)("ValPriceBF")
                End Get
                Set(ByVal value As Decimal)
                    ' ValPriceBF is stored separately from ValPrice. Nothing in this row copies
                    ' one into the other, so callers must set both.
                    Me("ValPriceBF") = value
                End Set
            End Property

            Public Property TotalUnits As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalUnits")
                End Get
                Set(ByVal value As Decimal)
                    ' TotalUnits and UnitsCreated are independent columns. Neither setter updates
                    ' the other.
                    Me("TotalUnits") = value
                End Set
            End Property

            Public Property UnitsCreated As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitsCreated")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsCreated") = value
                End Set
            End Property

            Public Property DistriStatus As String
                Get
                    Return GetValue(Of String)("DistriStatus")
                End Get
                Set(ByVal value As String)
                    Me("DistriStatus") = value
                End Set
            End Property

            Public Property PubPriceRnding As Integer
                Get
                    ' VB Integer is System.Int32, matching GetType(Int32) in the constructor. A
                    ' Long passed in must narrow first and overflows above 2,147,483,647.
                    Return GetValue(Of Integer)("PubPriceRnding")
                End Get
                Set(ByVal value As Integer)
                    ' The value is stored as given. Zero or negative rounding settings are not
                    ' rejected here.
                    Me("PubPriceRnding") = value
                End Set
            End Property

            Public Property UnitRatio As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitRatio")
                End Get
                Set(ByVal value As Decimal)
                    ' UnitRatio is Decimal. Assigning Nothing stores 0D, which any caller dividing
                    ' by it must guard against.
                    Me("UnitRatio") = value
                End Set
            End Property

            Public Property ExchgRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRate")
                End Get
                Set(ByVal value As Decimal)
                    ' ExchgRate is Decimal, as in the switch table's SwitchExRate. Nothing
                    ' converts to 0D and is not left empty.
                    Me("ExchgRate") = value
                End Set
            End Property

            Public Property RefFundCode As String
                Get
                    Return GetValue(Of String)("RefFundCode")
                End Get
                Set(ByVal value As String)
                    ' RefFundCode is not part of this table's key, so several funds may carry the
                    ' same value.
                    Me("RefFundCode") = value
                End Set
            End Property

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    ' qCurrencyCode is a free String. There is no length or format check in the
                    ' setter.
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property UPMethod As Integer
                Get
                    Return GetValue(Of Integer)("UPMethod")
                End Get
                Set(ByVal value As Integer)
                    ' UPMethod is Int32, not an enumeration. Any Integer value passes through
                    ' unchanged.
                    Me("UPMethod") = value
                End Set
            End Property

            Public Property ExtFlag As Integer
                Get
                    Return GetValue(Of Integer)("ExtFlag")
                End Get
                Set(ByVal value As Integer)
                    ' ExtFlag is Integer rather than Boolean, so values other than 0 and 1 are
                    ' stored as given.
                    Me("ExtFlag") = value
                End Set
            End Property

            Public Property CheckZero As Double
                Get
                    ' This is the first of the Double columns; the Decimal columns elsewhere in
                    ' the table differ. A value such as 0.1 is held only approximately here, so
                    ' exact equality tests on these columns can fail.
                    Return GetValue(Of Double)("CheckZero")
                End Get
                Set(ByVal value As Double)
                    ' The property type must stay Double to match the column. Switching only one
                    ' of them to Decimal would leave the indexer converting between the two types.
                    Me("CheckZero") = value
                End Set
            End Property

            Public Property CheckTB As Double
                Get
                    Return GetValue(Of Double)("CheckTB")
                End Get
                Set(ByVal value As Double)
                    ' CheckTB, CheckBS, CheckZeroAll and CheckBFTB are all Double. Each setter
                    ' stores its own value, with no cross-check among them.
                    Me("CheckTB") = value
                End Set
            End Property

            Public Property CheckBS As Double
                Get
                    Return GetValue(Of Double)("CheckBS")
                End Get
                Set(ByVal value As Double)
                    Me("CheckBS") = value
                End Set
            End Property

            Public Property CheckZeroAll As Double
                Get
                    Return GetValue(Of Double)("CheckZeroAll")
                End Get
                Set(ByVal value As Double)
                    Me("CheckZeroAll") = value
                End Set
            End Property

            Public Property CheckBFTB As Double
                Get
                    Return GetValue(Of Double)("CheckBFTB")
                End Get
                Set(ByVal value As Double)
                    Me("CheckBFTB") = value
                End Set
            End Property

            Public Property CheckVal As Integer
                Get
                    ' CheckVal is Int32, while the other Check columns are Double. Keep the
                    ' Integer property in step with the constructor if either changes.
                    Return GetValue(Of Integer)("CheckVal")
                End Get
                Set(ByVal value As Integer)
                    Me("CheckVal") = value
                End Set
            End Property

            Public Property PriceChange As Double
                Get
                    Return GetValue(Of Double)("PriceChange")
                End Get
                Set(ByVal value As Double)
                    ' PriceChange is Double. Nothing assigned here stores 0.0.
                    Me("PriceChange") = value
                End Set
            End Property

            Public Property PriceChangeChk As Double
                Get
                    Return GetValue(Of Double)("PriceChangeChk")
                End Get
                Set(ByVal value As Double)
                    ' PriceChangeChk is stored beside PriceChange. No comparison between the two
                    ' happens in this class.
                    Me("PriceChangeChk") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    ' Remarks accepts any String. The class sets no length limit.
                    Me("Remarks") = value
                End Set
            End Property

            Public Property UnitCreationSettLag As Integer
                Get
                    Return GetValue(Of Integer)("UnitCreationSettLag")
                End Get
                Set(ByVal value As Integer)
                    ' Both settlement lag columns are Int32. A negative value is stored without
                    ' complaint.
                    Me("UnitCreationSettLag") = value
                End Set
            End Property

            Public Property UnitCancellationSettLag As Integer
                Get
                    Return GetValue(Of Integer)("UnitCancellationSettLag")
                End Get
                Set(ByVal value As Integer)
                    Me("UnitCancellationSettLag") = value
                End Set
            End Property

            Public Property MngFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("MngFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    ' The fee and charge rate columns that follow are all Decimal. Each is written
                    ' and read on its own, and no total is kept.
                    Me("MngFeeRate") = value
                End Set
            End Property

            Public Property TrusteeFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TrusteeFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("TrusteeFeeRate") = value
                End Set
            End Property

            Public Property CustodianFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("CustodianFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("CustodianFeeRate") = value
                End Set
            End Property

            Public Property BrokerageFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("BrokerageFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("BrokerageFeeRate") = value
                End Set
            End Property

            Public Property OthCharges1Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("OthCharges1Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("OthCharges1Rate") = value
                End Set
            End Property

            Public Property LicenseFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("LicenseFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("LicenseFeeRate") = value
                End Set
            End Property

            Public Property AUMCharges1Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("AUMCharges1Rate")
                End Get
                Set(ByVal value As Decimal)
                    ' AUMCharges1Rate and AUMCharges2Rate are separate columns. Setting one leaves
                    ' the other unchanged.
                    Me("AUMCharges1Rate") = value
                End Set
            End Property

            Public Property AUMCharges2Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("AUMCharges2Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("AUMCharges2Rate") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    ' KeyInDate is outside the key, unlike qValDate. Updating it does not move the
                    ' row.
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    ' KeyInBy is the last of the table's columns. Its position matches the last
                    ' name and type pair in the constructor.
                    Me("KeyInBy") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
