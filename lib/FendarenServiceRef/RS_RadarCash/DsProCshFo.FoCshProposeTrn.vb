' Stand-in for the FoCshProposeTrn table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table for proposed cash transactions. The generic argument binds the table to
        ''' FoCshProposeTrnRow, so the factory below and the row properties all work against the
        ''' same column set.
        ''' </summary>
        Public Class FoCshProposeTrnDataTable
            Inherits FendarenDataTable(Of FoCshProposeTrnRow)

            ''' <summary>
            ''' The parameterless constructor builds the whole schema in a single base call, so a
            ''' table made with New is ready for rows right away.
            ''' </summary>
            Public Sub New()
                ' The table name comes first, then name/type pairs: 65 arguments give 32 columns.
                ' The row properties look these names up as strings, so renaming or retyping a
                ' column here must be matched in its property, or the mismatch shows only at run
                ' time. CustodianCode through qMasterID have no property in the row class and are
                ' reached by name through the row indexer.
                MyBase.New("FoCshProposeTrn", "Cost", GetType(Double), "FaceValue", GetType(Decimal), "FIDealer", GetType(String), "FoCshProposeAccruedValuation", GetType(Int32), "InterestRM", GetType(Double), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LiquidityProceed", GetType(Double), "MaturityDate", GetType(DateTime), "PayDate", GetType(DateTime), "Proceed", GetType(Double), "qCPCode", GetType(String), "qCshType", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "Rate", GetType(Decimal), "Remarks", GetType(String), "RolloverFlag", GetType(Int32), "SettCurrency", GetType(String), "SourceBankAccNo", GetType(String), "Tenor", GetType(Int32), "TradeDate", GetType(DateTime), "ValueDate", GetType(DateTime), "CustodianCode", GetType(String), "DealerKeyInBy", GetType(String), "DealerKeyInDate", GetType(DateTime), "ExchgRate", GetType(Decimal), "MaturityPrinciple", GetType(String), "qCshTrnID", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String))
            End Sub

            ''' <summary>
            ''' CType narrows the result of NewRow to this table's row class. It raises
            ''' InvalidCastException if NewRow ever yields another class, which is why this class
            ''' and the generic argument above must name the same row type.
            ''' </summary>
            Public Function NewFoCshProposeTrnRow() As FoCshProposeTrnRow
                Return CType(NewRow(), FoCshProposeTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Gives typed access to one record. Each property reads through GetValue(Of T) and writes
        ''' through the string indexer, keyed by a name that must match the table constructor
        ''' exactly.
        ''' </summary>
        Public Class FoCshProposeTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This constructor is Friend and takes a System.Data DataRowBuilder, so outside code
            ''' cannot call New on a row. Rows are obtained through the table, and the builder is
            ''' supplied when the row is materialised.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Cost is a Double column, while FaceValue below is Decimal. VB arithmetic mixing the
            ''' two widens the Decimal to Double, so its exact base-10 digits are lost in the
            ''' result.
            ''' </summary>
            Public Property Cost As Double
                Get
                    Return GetValue(Of Double)("Cost")
                End Get
                Set(ByVal value As Double)
                    ' The column name string is the only link to the schema, and the compiler does
                    ' not check it. A typo would reach the indexer at run time rather than fail
                    ' the build.
                    Me("Cost") = value
                End Set
            End Property

            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
                End Set
            End Property

            Public Property FIDealer As String
                Get
                    Return GetValue(Of String)("FIDealer")
                End Get
                Set(ByVal value As String)
                    Me("FIDealer") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer is the VB alias of Int32, the type declared for this column. Every property
            ''' in this class uses the same type as its constructor declaration and as its GetValue
            ''' argument.
            ''' </summary>
            Public Property FoCshProposeAccruedValuation As Integer
                Get
                    Return GetValue(Of Integer)("FoCshProposeAccruedValuation")
                End Get
                Set(ByVal value As Integer)
                    Me("FoCshProposeAccruedValuation") = value
                End Set
            End Property

            ''' <summary>
            ''' InterestRM is Double here but Decimal in rptCshPlacementSlipToTrustee. Moving a
            ''' value between the two tables goes through a Double-to-Decimal conversion.
            ''' </summary>
            Public Property InterestRM As Double
                Get
                    Return GetValue(Of Double)("InterestRM")
                End Get
                Set(ByVal value As Double)
                    Me("InterestRM") = value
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

            ''' <summary>
            ''' VB's Date is System.DateTime, so this property maps onto the DateTime column without
            ''' conversion.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LiquidityProceed As Double
                Get
                    Return GetValue(Of Double)("LiquidityProceed")
                End Get
                Set(ByVal value As Double)
                    Me("LiquidityProceed") = value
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

            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            Public Property Proceed As Double
                Get
                    Return GetValue(Of Double)("Proceed")
                End Get
                Set(ByVal value As Double)
                    Me("Proceed") = value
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

            Public Property qCshType As String
                Get
                    Return GetValue(Of String)("qCshType")
                End Get
                Set(ByVal value As String)
                    Me("qCshType") = value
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
            ''' Rate is Decimal, unlike the Double amounts such as Proceed and LiquidityProceed.
            ''' Multiplying a rate by one of those amounts produces a Double.
            ''' </summary>
            Public Property Rate As Decimal
                Get
                    Return GetValue(Of Decimal)("Rate")
                End Get
                Set(ByVal value As Decimal)
                    Me("Rate") = value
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
            ''' RolloverFlag is stored as Int32 rather than Boolean, so callers test it against
            ''' integer values.
            ''' </summary>
            Public Property RolloverFlag As Integer
                Get
                    Return GetValue(Of Integer)("RolloverFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("RolloverFlag") = value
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

            Public Property SourceBankAccNo As String
                Get
                    Return GetValue(Of String)("SourceBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("SourceBankAccNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Tenor is Int32 here but Decimal in rptCshPlacementSlipToTrustee and
            ''' sp_RptCshHolding. A tenor copied into those tables widens to Decimal, and one read
            ''' back needs narrowing.
            ''' </summary>
            Public Property Tenor As Integer
                Get
                    Return GetValue(Of Integer)("Tenor")
                End Get
                Set(ByVal value As Integer)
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
