' Stand-in for the FoAAAInstructionTrn table of the typed dataset DsProGenFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenFo

        ''' <summary>
        ''' Typed table for FoAAAInstructionTrn rows. The constructor fixes the schema once, and
        ''' NewFoAAAInstructionTrnRow hands out rows whose properties read and write those columns
        ''' by name.
        ''' </summary>
        Public Class FoAAAInstructionTrnDataTable
            Inherits FendarenDataTable(Of FoAAAInstructionTrnRow)

            Public Sub New()
                ' Thirty-nine name/type pairs follow the table name, and related columns do not
                ' share types. The DCI rates are Decimal but DCI_Tenor and DCI_Yield are Double.
                ' The FX retail amounts are Double and FX_ExchgRateRetail is String. PriceMax and
                ' PriceMin are String while Price is Decimal. Code that compares or combines these
                ' must convert first. The row class gives typed properties for the first
                ' thirty-five columns; ExpiryDate, PriceMax, PriceMin and PriceType are reached
                ' through the row's string indexer.
                MyBase.New("FoAAAInstructionTrn", "Cancelled_TimeStamp", GetType(DateTime), "Cancelled_User", GetType(String), "Created_TimeStamp", GetType(DateTime), "Created_User", GetType(String), "DCI_AltCurrency", GetType(String), "DCI_BaseCurrency", GetType(String), "DCI_CurrencyPair", GetType(String), "DCI_SpotRate", GetType(Decimal), "DCI_StrikeRate", GetType(Decimal), "DCI_Tenor", GetType(Double), "DCI_Yield", GetType(Double), "Email_Status", GetType(String), "Executed_TimeStamp", GetType(DateTime), "Executed_User", GetType(String), "FX_BuyCur", GetType(String), "FX_BuyRetailAmt", GetType(Double), "FX_CurrencyPair", GetType(String), "FX_ExchgRateRetail", GetType(String), "FX_SellCur", GetType(String), "FX_SellRetailAmt", GetType(Double), "FX_SettCurrency", GetType(String), "PlacedVia", GetType(String), "Price", GetType(Decimal), "qCPCode", GetType(String), "qFundCode", GetType(String), "qInstructionID", GetType(String), "qProductType", GetType(String), "qRepresentativeID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Remark", GetType(String), "SettleDate", GetType(DateTime), "Status", GetType(String), "TradeDate", GetType(DateTime), "Unit", GetType(Decimal), "ExpiryDate", GetType(DateTime), "PriceMax", GetType(String), "PriceMin", GetType(String), "PriceType", GetType(String))
            End Sub

            Public Function NewFoAAAInstructionTrnRow() As FoAAAInstructionTrnRow
                ' CType is checked, so a NewRow result of any other row class throws
                ' InvalidCastException here. The returned row is detached until it is added to
                ' Rows.
                Return CType(NewRow(), FoAAAInstructionTrnRow)
            End Function
        End Class

        Public Class FoAAAInstructionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only a table supplies a DataRowBuilder, and Friend keeps this constructor inside the
            ''' assembly, so rows come from NewFoAAAInstructionTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue(Of T) and writes through the DataRow indexer,
            ''' both keyed by the column's literal name. A rename in the constructor must change
            ''' both strings, or the indexer throws ArgumentException.
            ''' </summary>
            Public Property Cancelled_TimeStamp As Date
                Get
                    Return GetValue(Of Date)("Cancelled_TimeStamp")
                End Get
                Set(ByVal value As Date)
                    ' Nothing passed to this Date setter arrives as Date.MinValue and is stored as
                    ' that value, so the property cannot write a database null.
                    Me("Cancelled_TimeStamp") = value
                End Set
            End Property

            Public Property Cancelled_User As String
                Get
                    Return GetValue(Of String)("Cancelled_User")
                End Get
                Set(ByVal value As String)
                    ' The string goes to the row unchanged. No trimming or length check happens
                    ' here, so trailing spaces are stored as given.
                    Me("Cancelled_User") = value
                End Set
            End Property

            Public Property Created_TimeStamp As Date
                Get
                    Return GetValue(Of Date)("Created_TimeStamp")
                End Get
                Set(ByVal value As Date)
                    ' The same Date rule applies: Nothing becomes Date.MinValue, which then reads
                    ' back as an ordinary timestamp.
                    Me("Created_TimeStamp") = value
                End Set
            End Property

            Public Property Created_User As String
                Get
                    Return GetValue(Of String)("Created_User")
                End Get
                Set(ByVal value As String)
                    Me("Created_User") = value
                End Set
            End Property

            Public Property DCI_AltCurrency As String
                Get
                    Return GetValue(Of String)("DCI_AltCurrency")
                End Get
                Set(ByVal value As String)
                    ' Currency codes are stored exactly as given and nothing here normalises case,
                    ' so "usd" and "USD" are kept as different values.
                    Me("DCI_AltCurrency") = value
                End Set
            End Property

            Public Property DCI_BaseCurrency As String
                Get
                    Return GetValue(Of String)("DCI_BaseCurrency")
                End Get
                Set(ByVal value As String)
                    Me("DCI_BaseCurrency") = value
                End Set
            End Property

            Public Property DCI_CurrencyPair As String
                Get
                    Return GetValue(Of String)("DCI_CurrencyPair")
                End Get
                Set(ByVal value As String)
                    ' The pair string is stored independently of DCI_BaseCurrency and
                    ' DCI_AltCurrency, and nothing in this class keeps the three consistent.
                    Me("DCI_CurrencyPair") = value
                End Set
            End Property

            Public Property DCI_SpotRate As Decimal
                Get
                    Return GetValue(Of Decimal)("DCI_SpotRate")
                End Get
                Set(ByVal value As Decimal)
                    ' Decimal stores a rate such as 4.4725 exactly. Nothing passed to this setter
                    ' arrives as 0.
                    Me("DCI_SpotRate") = value
                End Set
            End Property

            Public Property DCI_StrikeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("DCI_StrikeRate")
                End Get
                Set(ByVal value As Decimal)
                    ' Strike and spot rates share the Decimal type, so they can be compared or
                    ' subtracted with no conversion and no rounding.
                    Me("DCI_StrikeRate") = value
                End Set
            End Property

            Public Property DCI_Tenor As Double
                Get
                    Return GetValue(Of Double)("DCI_Tenor")
                End Get
                Set(ByVal value As Double)
                    ' Tenor is Double. In VB a Decimal widens to Double, so an expression that
                    ' mixes tenor with the Decimal rates yields a Double and loses Decimal's exact
                    ' scale.
                    Me("DCI_Tenor") = value
                End Set
            End Property

            Public Property DCI_Yield As Double
                Get
                    Return GetValue(Of Double)("DCI_Yield")
                End Get
                Set(ByVal value As Double)
                    ' A Double stores 0.1 as the nearest binary fraction, so a yield comes back as
                    ' that Double, not as the exact decimal that was typed in.
                    Me("DCI_Yield") = value
                End Set
            End Property

            Public Property Email_Status As String
                Get
                    Return GetValue(Of String)("Email_Status")
                End Get
                Set(ByVal value As String)
                    Me("Email_Status") = value
                End Set
            End Property

            Public Property Executed_TimeStamp As Date
                Get
                    Return GetValue(Of Date)("Executed_TimeStamp")
                End Get
                Set(ByVal value As Date)
                    ' Like the other Date columns, Nothing assigned here becomes Date.MinValue
                    ' rather than a database null.
                    Me("Executed_TimeStamp") = value
                End Set
            End Property

            Public Property Executed_User As String
                Get
                    Return GetValue(Of String)("Executed_User")
                End Get
                Set(ByVal value As String)
                    Me("Executed_User") = value
                End Set
            End Property

            Public Property FX_BuyCur As String
                Get
                    Return GetValue(Of String)("FX_BuyCur")
                End Get
                Set(ByVal value As String)
                    ' The buy and sell currencies are separate columns. FX_CurrencyPair is a third
                    ' string that is not derived from them.
                    Me("FX_BuyCur") = value
                End Set
            End Property

            Public Property FX_BuyRetailAmt As Double
                Get
                    Return GetValue(Of Double)("FX_BuyRetailAmt")
                End Get
                Set(ByVal value As Double)
                    ' The retail amounts are Double, so arithmetic on them is binary floating
                    ' point: 0.1 + 0.2 gives 0.30000000000000004. The Decimal Price and Unit
                    ' columns do not behave this way.
                    Me("FX_BuyRetailAmt") = value
                End Set
            End Property

            Public Property FX_CurrencyPair As String
                Get
                    Return GetValue(Of String)("FX_CurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("FX_CurrencyPair") = value
                End Set
            End Property

            Public Property FX_ExchgRateRetail As String
                Get
                    Return GetValue(Of String)("FX_ExchgRateRetail")
                End Get
                Set(ByVal value As String)
                    ' The retail rate is held as text. Compared as strings, "10.5" sorts before
                    ' "9.8" because '1' precedes '9', so parse it before any numeric comparison.
                    Me("FX_ExchgRateRetail") = value
                End Set
            End Property

            Public Property FX_SellCur As String
                Get
                    Return GetValue(Of String)("FX_SellCur")
                End Get
                Set(ByVal value As String)
                    Me("FX_SellCur") = value
                End Set
            End Property

            Public Property FX_SellRetailAmt As Double
                Get
                    Return GetValue(Of Double)("FX_SellRetailAmt")
                End Get
                Set(ByVal value As Double)
                    ' This has the same Double type as FX_BuyRetailAmt, so the buy and sell
                    ' amounts combine without conversion.
                    Me("FX_SellRetailAmt") = value
                End Set
            End Property

            Public Property FX_SettCurrency As String
                Get
                    Return GetValue(Of String)("FX_SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("FX_SettCurrency") = value
                End Set
            End Property

            Public Property PlacedVia As String
                Get
                    Return GetValue(Of String)("PlacedVia")
                End Get
                Set(ByVal value As String)
                    Me("PlacedVia") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    ' Price is Decimal here, but the Price column of ModelPortfolioFundDetails is
                    ' Double. Under Option Strict On, copying a Double price into this property
                    ' needs CDec.
                    Me("Price") = value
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
                    ' The instruction identifier is plain text, and no format check happens on
                    ' either side of this property.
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

            Public Property SettleDate As Date
                Get
                    Return GetValue(Of Date)("SettleDate")
                End Get
                Set(ByVal value As Date)
                    ' SettleDate and TradeDate are independent Date columns, and nothing in this
                    ' class checks their order.
                    Me("SettleDate") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    ' Status is free text to this class, so any string, including Nothing, passes
                    ' through the setter unchanged.
                    Me("Status") = value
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

            Public Property Unit As Decimal
                Get
                    Return GetValue(Of Decimal)("Unit")
                End Get
                Set(ByVal value As Decimal)
                    ' Unit is Decimal, so a quantity such as 1000.5 is exact and Price * Unit
                    ' stays a Decimal.
                    Me("Unit") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
