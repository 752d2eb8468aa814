' Stand-in for the FoCshPositionTrn table of the typed dataset DsProCshFo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' FoCshPositionTrn belongs to DsProCshFo, not to DsProCshBo, yet it shares column names
        ''' such as qFundCode, qCPCode, PayDate and SettleGroup with tables there.
        ''' </summary>
        Public Class FoCshPositionTrnDataTable
            Inherits FendarenDataTable(Of FoCshPositionTrnRow)

            Public Sub New()
                ' Thirty-seven name/type pairs follow the table name, and each column has a typed
                ' property below. CustodianFee, ExchgRateSF and FaceValue are Double, while the
                ' other amounts are Decimal. Keep each property's type equal to its column's
                ' declared type, because the getter asks GetValue for that exact type.
                MyBase.New("FoCshPositionTrn", "Cost", GetType(Decimal), "CustodianCode", GetType(String), "CustodianFee", GetType(Double), "DealerKeyInBy", GetType(String), "DealerKeyInDate", GetType(DateTime), "ErrDesc", GetType(String), "ExchgRateSF", GetType(Double), "FaceValue", GetType(Double), "FIDealer", GetType(String), "FoCshAccruedValuation", GetType(String), "InterestRM", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LiquidityProceed", GetType(Decimal), "MaturityDate", GetType(DateTime), "MaturityPrinciple", GetType(Decimal), "OmgeoFlag", GetType(String), "PayDate", GetType(DateTime), "Proceed", GetType(Decimal), "qCPCode", GetType(String), "qCshTrnID", GetType(String), "qCshType", GetType(String), "qFundCode", GetType(String), "qOrderBreachID", GetType(String), "qStockCode", GetType(String), "qTranMethod", GetType(String), "qTrnCode", GetType(String), "Rate", GetType(Decimal), "Remarks", GetType(String), "RolloverFlag", GetType(String), "SettCurrency", GetType(String), "SettleGroup", GetType(String), "SourceBankAccNo", GetType(String), "Tenor", GetType(Decimal), "TradeDate", GetType(DateTime), "Uploaded", GetType(String), "ValueDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' The cast holds only if the base table's NewRow creates a FoCshPositionTrnRow. The
            ''' result stays detached until it is passed to AddFoCshPositionTrnRow.
            ''' </summary>
            Public Function NewFoCshPositionTrnRow() As FoCshPositionTrnRow
                Return CType(NewRow(), FoCshPositionTrnRow)
            End Function

            ''' <summary>
            ''' Rows.Add throws for a row that is already in this table or owned by another, so add
            ''' each row from NewFoCshPositionTrnRow once.
            ''' </summary>
            Public Sub AddFoCshPositionTrnRow(ByVal row As FoCshPositionTrnRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class FoCshPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder cannot be constructed publicly, so rows come from this table's
            ''' NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Cost is Decimal, like Proceed, InterestRM and MaturityPrinciple, so sums among them
            ''' stay exact; for example, Cost 1000.10 plus InterestRM 2.20 is exactly 1002.30.
            ''' </summary>
            Public Property Cost As Decimal
                Get
                    Return GetValue(Of Decimal)("Cost")
                End Get
                Set(ByVal value As Decimal)
                    Me("Cost") = value
                End Set
            End Property

            ''' <summary>
            ''' CustodianCode is stored as given, and the setter performs no lookup or validation.
            ''' </summary>
            Public Property CustodianCode As String
                Get
                    Return GetValue(Of String)("CustodianCode")
                End Get
                Set(ByVal value As String)
                    Me("CustodianCode") = value
                End Set
            End Property

            ''' <summary>
            ''' CustodianFee is Double rather than Decimal. In VB, CustodianFee + Cost evaluates as
            ''' Double, so writing that sum into a Decimal property such as Proceed needs an
            ''' explicit CDec under Option Strict.
            ''' </summary>
            Public Property CustodianFee As Double
                Get
                    Return GetValue(Of Double)("CustodianFee")
                End Get
                Set(ByVal value As Double)
                    Me("CustodianFee") = value
                End Set
            End Property

            ''' <summary>
            ''' DealerKeyInBy and DealerKeyInDate are written independently of KeyInBy and
            ''' KeyInDate, which are separate columns.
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
            ''' This DateTime column is exposed as Date, the same type in VB, so the time of day is
            ''' kept along with the date.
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
            ''' ErrDesc is a free-text column; the setter overwrites any previous text rather than
            ''' appending to it.
            ''' </summary>
            Public Property ErrDesc As String
                Get
                    Return GetValue(Of String)("ErrDesc")
                End Get
                Set(ByVal value As String)
                    Me("ErrDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRateSF is Double here, but BoAAAPositionTrn declares a column of the same name
            ''' as String, so copying a value between the two tables needs a conversion.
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
            ''' FaceValue is Double, unlike the Decimal UnitFaceValue columns in DsProCshBo, so a
            ''' value such as 0.1 is stored as its nearest binary double, not exactly.
            ''' </summary>
            Public Property FaceValue As Double
                Get
                    Return GetValue(Of Double)("FaceValue")
                End Get
                Set(ByVal value As Double)
                    Me("FaceValue") = value
                End Set
            End Property

            ''' <summary>
            ''' FIDealer is read and written by the name declared for it in the constructor.
            ''' </summary>
            Public Property FIDealer As String
                Get
                    Return GetValue(Of String)("FIDealer")
                End Get
                Set(ByVal value As String)
                    Me("FIDealer") = value
                End Set
            End Property

            ''' <summary>
            ''' This column is declared String in the constructor, so the property exposes text,
            ''' matching the type GetValue is asked for.
            ''' </summary>
            Public Property FoCshAccruedValuation As String
                Get
                    Return GetValue(Of String)("FoCshAccruedValuation")
                End Get
                Set(ByVal value As String)
                    Me("FoCshAccruedValuation") = value
                End Set
            End Property

            ''' <summary>
            ''' InterestRM is read with GetValue(Of Decimal), so changing the column's declared type
            ''' requires changing this property too.
            ''' </summary>
            Public Property InterestRM As Decimal
                Get
                    Return GetValue(Of Decimal)("InterestRM")
                End Get
                Set(ByVal value As Decimal)
                    Me("InterestRM") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate carry the same names and types as on the reservation table in
            ''' DsProCshBo.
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
            ''' No default is applied to KeyInDate here; the setter records whatever value the
            ''' caller passes.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' LiquidityProceed is a Decimal column separate from Proceed, and setting one does not
            ''' change the other.
            ''' </summary>
            Public Property LiquidityProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("LiquidityProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("LiquidityProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' MaturityDate is stored independently of TradeDate, ValueDate and Tenor. Nothing here
            ''' derives one from the others or checks their order.
            ''' </summary>
            Public Property MaturityDate As Date
                Get
                    Return GetValue(Of Date)("MaturityDate")
                End Get
                Set(ByVal value As Date)
                    Me("MaturityDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The getter and the setter must use the spelling MaturityPrinciple, as declared in
            ''' the constructor, to find this column.
            ''' </summary>
            Public Property MaturityPrinciple As Decimal
                Get
                    Return GetValue(Of Decimal)("MaturityPrinciple")
                End Get
                Set(ByVal value As Decimal)
                    Me("MaturityPrinciple") = value
                End Set
            End Property

            ''' <summary>
            ''' This is a String flag column. The setter stores the caller's text unchanged, without
            ''' restricting it to particular values.
            ''' </summary>
            Public Property OmgeoFlag As String
                Get
                    Return GetValue(Of String)("OmgeoFlag")
                End Get
                Set(ByVal value As String)
                    Me("OmgeoFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' PayDate, TradeDate and ValueDate are separate Date columns; setting one leaves the
            ''' others as they were.
            ''' </summary>
            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Proceed is Decimal, so with Cost, Proceed 1050.00 minus Cost 1000.00 gives exactly
            ''' 50.00.
            ''' </summary>
            Public Property Proceed As Decimal
                Get
                    Return GetValue(Of Decimal)("Proceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("Proceed") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPCode is a String key with the same column name and type as in several DsProCshBo
            ''' tables.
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
            ''' The setter assigns this String identifier like any other column, and this code
            ''' performs no uniqueness check.
            ''' </summary>
            Public Property qCshTrnID As String
                Get
                    Return GetValue(Of String)("qCshTrnID")
                End Get
                Set(ByVal value As String)
                    Me("qCshTrnID") = value
                End Set
            End Property

            ''' <summary>
            ''' qCshType is kept as String, so comparisons against it are string comparisons.
            ''' </summary>
            Public Property qCshType As String
                Get
                    Return GetValue(Of String)("qCshType")
                End Get
                Set(ByVal value As String)
                    Me("qCshType") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is String, matching qFundCode in the DsProCshBo tables, so values transfer
            ''' without conversion.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Stores the identifier text exactly as given.
            ''' </summary>
            Public Property qOrderBreachID As String
                Get
                    Return GetValue(Of String)("qOrderBreachID")
                End Get
                Set(ByVal value As String)
                    Me("qOrderBreachID") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode is a String column with the same name as in BoAAAPositionTrn and the
            ''' maturity tables.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qTranMethod is kept as String; the setter does not map or validate the value.
            ''' </summary>
            Public Property qTranMethod As String
                Get
                    Return GetValue(Of String)("qTranMethod")
                End Get
                Set(ByVal value As String)
                    Me("qTranMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' qTrnCode is a String column with the same name as qTrnCode in aaAAACashFlowTrn and
            ''' the settled-maturity table.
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
            ''' Rate is Decimal, so a value such as 3.25 is held exactly. The property only stores
            ''' and returns the value, with no scaling.
            ''' </summary>
            Public Property Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("Rate") = value
                End Set
            End Property

            ''' <summary>
            ''' Remarks is a free-text String column with the same name as on the reservation table.
            ''' </summary>
            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            ''' <summary>
            ''' RolloverFlag is String rather than Boolean, so the property returns whatever text
            ''' was set.
            ''' </summary>
            Public Property RolloverFlag As String
                Get
                    Return GetValue(Of String)("RolloverFlag")
                End Get
                Set(ByVal value As String)
                    Me("RolloverFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' SettCurrency is a String column; BoAAAPositionTrn has a column of the same name and
            ''' type.
            ''' </summary>
            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' SettleGroup is String, with the same name and type as SettleGroup on
            ''' pBoCshDownloadOmnibusMaturity.
            ''' </summary>
            Public Property SettleGroup As String
                Get
                    Return GetValue(Of String)("SettleGroup")
                End Get
                Set(ByVal value As String)
                    Me("SettleGroup") = value
                End Set
            End Property

            ''' <summary>
            ''' SourceBankAccNo is String, so leading zeros in a value such as 0012 are kept, which
            ''' a numeric column would drop.
            ''' </summary>
            Public Property SourceBankAccNo As String
                Get
                    Return GetValue(Of String)("SourceBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("SourceBankAccNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenor is Decimal rather than Integer, so fractional values such as 2.5 are kept.
            ''' Nothing here relates Tenor to MaturityDate.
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
            ''' TradeDate round-trips as a full DateTime, so a value set at 14:30 reads back with
            ''' that time.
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
            ''' Uploaded is String rather than Boolean, so the property returns whatever text was
            ''' last set.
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
            ''' ValueDate is the last of the thirty-seven columns; as with the others, its name must
            ''' match the constructor's entry for the lookup to succeed.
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
