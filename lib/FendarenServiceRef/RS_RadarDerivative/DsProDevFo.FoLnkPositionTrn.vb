' Stand-in for the FoLnkPositionTrn table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table for FoLnkPositionTrn, with FoLnkPositionTrnRow as its row type. As in the
        ''' other tables, row properties find their columns by the exact names declared in this
        ''' constructor.
        ''' </summary>
        Public Class FoLnkPositionTrnDataTable
            Inherits FendarenDataTable(Of FoLnkPositionTrnRow)

            Public Sub New()
                ' The table name is followed by column name and type pairs; for example,
                ' "ExchgRateSF", GetType(String) makes that rate a text column in this table. The
                ' seven columns after "Yield", ConvertUnderlying through qInstructionID, have no
                ' typed property and can be reached only by name through the row indexer.
                ' HandlingFee and OrderPrincipalAmt are Double, while most other amounts are
                ' Decimal.
                MyBase.New("FoLnkPositionTrn", "AltCurrency", GetType(String), "AltCurUFV", GetType(String), "BaseCurrency", GetType(String), "EmailStatus", GetType(String), "ExcelBasis", GetType(Int32), "ExchgRateSF", GetType(String), "ExpiryDate", GetType(DateTime), "fPriceMultiple", GetType(Decimal), "KeyInBy", GetType(String), "LNPrice", GetType(Decimal), "MaturityDate", GetType(DateTime), "MaturityProfit", GetType(Decimal), "OrderPrincipalAmt", GetType(Double), "OrderWSYield", GetType(Decimal), "OrderYield", GetType(Decimal), "PayDate", GetType(DateTime), "PrincipalAmt", GetType(Decimal), "qCPCode", GetType(String), "qCurrencyPair", GetType(String), "qDerType", GetType(String), "qFundCode", GetType(String), "qLnkOrderID", GetType(String), "qLnkTrnID", GetType(String), "qRepresentativeID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Remarks", GetType(String), "SettCurrency", GetType(String), "SettleAmount", GetType(Decimal), "SpotPrice", GetType(Decimal), "StrikePrice", GetType(Decimal), "Tenor", GetType(Decimal), "TradeDate", GetType(DateTime), "TreasuryDealer", GetType(String), "UnderlyingAsset", GetType(String), "Uploaded", GetType(String), "ValueDate", GetType(DateTime), "WSProfit", GetType(Decimal), "WSYield", GetType(Decimal), "Yield", GetType(Decimal), "ConvertUnderlying", GetType(String), "CurrentMktYield", GetType(Decimal), "HandlingFee", GetType(Double), "HandlingRate", GetType(Decimal), "MaturityMasterID", GetType(String), "Spread", GetType(Decimal), "qInstructionID", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base table's new row to FoLnkPositionTrnRow, and CType throws
            ''' InvalidCastException if the base builds another type. The row is not in Rows until a
            ''' caller adds it through Rows, because this table has no typed add method.
            ''' </summary>
            Public Function NewFoLnkPositionTrnRow() As FoLnkPositionTrnRow
                Return CType(NewRow(), FoLnkPositionTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for FoLnkPositionTrn. Each property reads with GetValue(Of T) and writes
        ''' through the row indexer using the column name.
        ''' </summary>
        Public Class FoLnkPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and needs a DataRowBuilder, so rows come from
            ''' NewFoLnkPositionTrnRow and not from New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AltCurrency, AltCurUFV and BaseCurrency are independent String columns, and nothing
            ''' here keeps them consistent.
            ''' </summary>
            Public Property AltCurrency As String
                Get
                    Return GetValue(Of String)("AltCurrency")
                End Get
                Set(ByVal value As String)
                    Me("AltCurrency") = value
                End Set
            End Property

            Public Property AltCurUFV As String
                Get
                    Return GetValue(Of String)("AltCurUFV")
                End Get
                Set(ByVal value As String)
                    Me("AltCurUFV") = value
                End Set
            End Property

            Public Property BaseCurrency As String
                Get
                    Return GetValue(Of String)("BaseCurrency")
                End Get
                Set(ByVal value As String)
                    Me("BaseCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' Spelled EmailStatus here, while FoCurOrderTrn names its column Email_Status. Code
            ''' reading both by name must use each spelling.
            ''' </summary>
            Public Property EmailStatus As String
                Get
                    Return GetValue(Of String)("EmailStatus")
                End Get
                Set(ByVal value As String)
                    Me("EmailStatus") = value
                End Set
            End Property

            ''' <summary>
            ''' The column is declared Int32, the same type as VB Integer, so no conversion happens
            ''' on read or write.
            ''' </summary>
            Public Property ExcelBasis As Integer
                Get
                    Return GetValue(Of Integer)("ExcelBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("ExcelBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' This rate is a String, so it holds whatever text is written. Numeric use needs a
            ''' parse, and a non-numeric value fails at that parse, not here.
            ''' </summary>
            Public Property ExchgRateSF As String
                Get
                    Return GetValue(Of String)("ExchgRateSF")
                End Get
                Set(ByVal value As String)
                    Me("ExchgRateSF") = value
                End Set
            End Property

            ''' <summary>
            ''' ExpiryDate, MaturityDate, PayDate, TradeDate and ValueDate are five separate Date
            ''' cells. No ordering among them is checked, and assigning Nothing to any of them
            ''' stores #1/1/0001#.
            ''' </summary>
            Public Property ExpiryDate As Date
                Get
                    Return GetValue(Of Date)("ExpiryDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExpiryDate") = value
                End Set
            End Property

            ''' <summary>
            ''' fPriceMultiple is Decimal, like LNPrice, SpotPrice and StrikePrice. None of these is
            ''' derived from another in this row.
            ''' </summary>
            Public Property fPriceMultiple As Decimal
                Get
                    Return GetValue(Of Decimal)("fPriceMultiple")
                End Get
                Set(ByVal value As Decimal)
                    Me("fPriceMultiple") = value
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

            Public Property LNPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("LNPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("LNPrice") = value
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

            ''' <summary>
            ''' MaturityProfit and WSProfit are separate Decimal columns. Neither is computed from
            ''' the other here.
            ''' </summary>
            Public Property MaturityProfit As Decimal
                Get
                    Return GetValue(Of Decimal)("MaturityProfit")
                End Get
                Set(ByVal value As Decimal)
                    Me("MaturityProfit") = value
                End Set
            End Property

            ''' <summary>
            ''' Double, while PrincipalAmt is Decimal. Copying the principal into this order field
            ''' or back needs CDbl or CDec.
            ''' </summary>
            Public Property OrderPrincipalAmt As Double
                Get
                    Return GetValue(Of Double)("OrderPrincipalAmt")
                End Get
                Set(ByVal value As Double)
                    Me("OrderPrincipalAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' OrderWSYield and OrderYield parallel WSYield and Yield. All four are Decimal and are
            ''' written independently.
            ''' </summary>
            Public Property OrderWSYield As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderWSYield")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderWSYield") = value
                End Set
            End Property

            Public Property OrderYield As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderYield")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderYield") = value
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

            Public Property PrincipalAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("PrincipalAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("PrincipalAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPCode, qFundCode, qRepresentativeID, qStockCode and qTrnCode share their names and
            ''' String type with FoCurOrderTrn, so values can be copied across by name without
            ''' conversion.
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
            ''' The pair is named qCurrencyPair here but CurrencyPair in FoCurOrderTrn, so
            ''' name-based copying between the tables needs explicit mapping.
            ''' </summary>
            Public Property qCurrencyPair As String
                Get
                    Return GetValue(Of String)("qCurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyPair") = value
                End Set
            End Property

            Public Property qDerType As String
                Get
                    Return GetValue(Of String)("qDerType")
                End Get
                Set(ByVal value As String)
                    Me("qDerType") = value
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

            ''' <summary>
            ''' qLnkOrderID and qLnkTrnID are separate String columns, and the row requires neither
            ''' when the other is set.
            ''' </summary>
            Public Property qLnkOrderID As String
                Get
                    Return GetValue(Of String)("qLnkOrderID")
                End Get
                Set(ByVal value As String)
                    Me("qLnkOrderID") = value
                End Set
            End Property

            Public Property qLnkTrnID As String
                Get
                    Return GetValue(Of String)("qLnkTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qLnkTrnID") = value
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

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            ''' <summary>
            ''' SettCurrency is this table's spelling. FoCurOrderTrn uses SettledCurr and
            ''' SettledCurrency instead.
            ''' </summary>
            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            Public Property SettleAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("SettleAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("SettleAmount") = value
                End Set
            End Property

            Public Property SpotPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("SpotPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SpotPrice") = value
                End Set
            End Property

            Public Property StrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("StrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("StrikePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenor is a Decimal stored as given. It is not calculated from TradeDate, ValueDate
            ''' or MaturityDate in this row.
            ''' </summary>
            Public Property Tenor As Decimal
                Get
                    Return GetValue(Of Decimal)("Tenor")
                End Get
                Set(ByVal value As Decimal)
                    Me("Tenor") = value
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

            Public Property UnderlyingAsset As String
                Get
                    Return GetValue(Of String)("UnderlyingAsset")
                End Get
                Set(ByVal value As String)
                    Me("UnderlyingAsset") = value
                End Set
            End Property

            ''' <summary>
            ''' Uploaded is a String column, so its values are compared as text.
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

            Public Property WSProfit As Decimal
                Get
                    Return GetValue(Of Decimal)("WSProfit")
                End Get
                Set(ByVal value As Decimal)
                    Me("WSProfit") = value
                End Set
            End Property

            Public Property WSYield As Decimal
                Get
                    Return GetValue(Of Decimal)("WSYield")
                End Get
                Set(ByVal value As Decimal)
                    Me("WSYield") = value
                End Set
            End Property

            ''' <summary>
            ''' Yield is the last typed property. The columns declared after it in the table
            ''' constructor are reachable only through the row indexer by name.
            ''' </summary>
            Public Property Yield As Decimal
                Get
                    Return GetValue(Of Decimal)("Yield")
                End Get
                Set(ByVal value As Decimal)
                    Me("Yield") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
