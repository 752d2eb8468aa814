' Stand-in for the aaUTFSecurityPdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named aaUTFSecurityPdf, the widest table in this dataset. It declares 58 columns,
        ''' and its row class has exactly one typed property per column, in the same order.
        ''' </summary>
        Public Class aaUTFSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaUTFSecurityPdfRow)

            Public Sub New()
                ' Of the 58 pairs, 21 columns are String, 12 Decimal, 10 Int32, 8 Boolean, 6
                ' DateTime and 1 Double (FeederTrailerRate). The names are in alphabetical order
                ' ignoring case, which is also the property order below, so a new column is
                ' easiest to place consistently in both lists.
                MyBase.New("aaUTFSecurityPdf", "AltUTFCode", GetType(String), "AnnualExpRatio", GetType(Decimal), "Benchmark", GetType(String), "CoolingOffDay", GetType(Int32), "CrSettlementLag", GetType(Int32), "DistributionPolicy", GetType(String), "EndofIOP", GetType(DateTime), "EPFApproved", GetType(Boolean), "EPFSchemeFlag", GetType(Boolean), "FeederCom", GetType(Decimal), "FeederManager", GetType(String), "FeederTrailerRate", GetType(Double), "FinancialYearEnd", GetType(DateTime), "FXSource", GetType(String), "HurdleRate", GetType(Decimal), "InitialOfferPeriod", GetType(DateTime), "InternalFlag", GetType(Int32), "InvestmentPolicy", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Manager", GetType(String), "MaturityDate", GetType(DateTime), "MaxSettLag", GetType(Int32), "MaxSettLagType", GetType(String), "MaxUnits", GetType(Decimal), "MinAccBalance", GetType(Decimal), "MinAddInvAmt", GetType(Decimal), "MinInitInvAmt", GetType(Decimal), "MinRedeemAmt", GetType(Decimal), "MinSwitchUnit", GetType(Decimal), "MinUTFSize", GetType(Decimal), "MngFeeRate", GetType(Decimal), "PerfFeeRate", GetType(Decimal), "PriceRounding", GetType(Int32), "PRSSchemeFlag", GetType(Boolean), "qBankAccountCode", GetType(String), "qCompanyID", GetType(String), "qCPCode", GetType(String), "qSwitchGroup", GetType(String), "qUTFClassCode", GetType(String), "qUTFComCategory", GetType(String), "qUTFLink", GetType(String), "qUTFProcessGrpID", GetType(String), "qUTFStructure", GetType(String), "qUTFType", GetType(String), "RedeemMethod", GetType(Int32), "ReInvWithCost", GetType(Boolean), "SettlementLag", GetType(Int32), "StartDate", GetType(DateTime), "SwitchFlag", GetType(Boolean), "TrailerFlag", GetType(Boolean), "Trustee", GetType(String), "UnitRounding", GetType(Int32), "UpFrontCalcMethod", GetType(Int32), "UpfrontInCost", GetType(Boolean), "UTFClearBasis", GetType(Boolean), "UTFTenure", GetType(Int32), "UTFUniverse", GetType(String))
            End Sub

            Public Function NewaaUTFSecurityPdfRow() As aaUTFSecurityPdfRow
                ' The cast throws InvalidCastException unless NewRow returns an
                ' aaUTFSecurityPdfRow.
                Return CType(NewRow(), aaUTFSecurityPdfRow)
            End Function
        End Class

        Public Class aaUTFSecurityPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built only from inside the assembly, through a table, because this
            ''' constructor is Friend and takes a DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property in this class follows one pattern: GetValue(Of T) with the column
            ''' name to read, and the string indexer with the same name to write. The T and the
            ''' property type must agree with the type declared for that column in the table
            ''' constructor.
            ''' </summary>
            Public Property AltUTFCode As String
                Get
                    Return GetValue(Of String)("AltUTFCode")
                End Get
                Set(ByVal value As String)
                    Me("AltUTFCode") = value
                End Set
            End Property

            ''' <summary>
            ''' AnnualExpRatio is Decimal, the same as the other rate columns except
            ''' FeederTrailerRate. Decimal holds base-ten fractions exactly, so 0.1 + 0.2 gives
            ''' exactly 0.3.
            ''' </summary>
            Public Property AnnualExpRatio As Decimal
                Get
                    Return GetValue(Of Decimal)("AnnualExpRatio")
                End Get
                Set(ByVal value As Decimal)
                    Me("AnnualExpRatio") = value
                End Set
            End Property

            Public Property Benchmark As String
                Get
                    Return GetValue(Of String)("Benchmark")
                End Get
                Set(ByVal value As String)
                    Me("Benchmark") = value
                End Set
            End Property

            ''' <summary>
            ''' CoolingOffDay, CrSettlementLag, MaxSettLag and SettlementLag are Int32 columns.
            ''' Fractional values cannot be stored in them.
            ''' </summary>
            Public Property CoolingOffDay As Integer
                Get
                    Return GetValue(Of Integer)("CoolingOffDay")
                End Get
                Set(ByVal value As Integer)
                    Me("CoolingOffDay") = value
                End Set
            End Property

            Public Property CrSettlementLag As Integer
                Get
                    Return GetValue(Of Integer)("CrSettlementLag")
                End Get
                Set(ByVal value As Integer)
                    Me("CrSettlementLag") = value
                End Set
            End Property

            Public Property DistributionPolicy As String
                Get
                    Return GetValue(Of String)("DistributionPolicy")
                End Get
                Set(ByVal value As String)
                    Me("DistributionPolicy") = value
                End Set
            End Property

            ''' <summary>
            ''' EndofIOP is one of the six DateTime columns. Date is the VB alias for DateTime, so
            ''' no conversion is needed between the column and the property.
            ''' </summary>
            Public Property EndofIOP As Date
                Get
                    Return GetValue(Of Date)("EndofIOP")
                End Get
                Set(ByVal value As Date)
                    Me("EndofIOP") = value
                End Set
            End Property

            ''' <summary>
            ''' EPFApproved and EPFSchemeFlag are separate Boolean columns. Setting one does not
            ''' change the other.
            ''' </summary>
            Public Property EPFApproved As Boolean
                Get
                    Return GetValue(Of Boolean)("EPFApproved")
                End Get
                Set(ByVal value As Boolean)
                    Me("EPFApproved") = value
                End Set
            End Property

            Public Property EPFSchemeFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("EPFSchemeFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("EPFSchemeFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' FeederCom is Decimal, while its neighbour FeederTrailerRate is Double. Arithmetic
            ''' that mixes the two properties needs an explicit conversion, because VB does not
            ''' widen Double to Decimal implicitly.
            ''' </summary>
            Public Property FeederCom As Decimal
                Get
                    Return GetValue(Of Decimal)("FeederCom")
                End Get
                Set(ByVal value As Decimal)
                    Me("FeederCom") = value
                End Set
            End Property

            Public Property FeederManager As String
                Get
                    Return GetValue(Of String)("FeederManager")
                End Get
                Set(ByVal value As String)
                    Me("FeederManager") = value
                End Set
            End Property

            ''' <summary>
            ''' FeederTrailerRate is the only Double column in the table. As a binary floating
            ''' value, 0.1 + 0.2 gives 0.30000000000000004 rather than 0.3, unlike the Decimal
            ''' rates.
            ''' </summary>
            Public Property FeederTrailerRate As Double
                Get
                    Return GetValue(Of Double)("FeederTrailerRate")
                End Get
                Set(ByVal value As Double)
                    Me("FeederTrailerRate") = value
                End Set
            End Property

            ''' <summary>
            ''' FinancialYearEnd is stored as a full DateTime rather than as a month or day number.
            ''' Any year part it carries is kept as set.
            ''' </summary>
            Public Property FinancialYearEnd As Date
                Get
                    Return GetValue(Of Date)("FinancialYearEnd")
                End Get
                Set(ByVal value As Date)
                    Me("FinancialYearEnd") = value
                End Set
            End Property

            Public Property FXSource As String
                Get
                    Return GetValue(Of String)("FXSource")
                End Get
                Set(ByVal value As String)
                    Me("FXSource") = value
                End Set
            End Property

            ''' <summary>
            ''' HurdleRate is Decimal, in line with MngFeeRate and PerfFeeRate further down.
            ''' </summary>
            Public Property HurdleRate As Decimal
                Get
                    Return GetValue(Of Decimal)("HurdleRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("HurdleRate") = value
                End Set
            End Property

            ''' <summary>
            ''' InitialOfferPeriod is declared DateTime, so it holds a single date and time rather
            ''' than a range. EndofIOP is a separate DateTime column.
            ''' </summary>
            Public Property InitialOfferPeriod As Date
                Get
                    Return GetValue(Of Date)("InitialOfferPeriod")
                End Get
                Set(ByVal value As Date)
                    Me("InitialOfferPeriod") = value
                End Set
            End Property

            ''' <summary>
            ''' InternalFlag is Int32, whereas the other columns ending in Flag (EPFSchemeFlag,
            ''' PRSSchemeFlag, SwitchFlag, TrailerFlag) are Boolean. Its setter therefore takes any
            ''' Integer, not just True or False.
            ''' </summary>
            Public Property InternalFlag As Integer
                Get
                    Return GetValue(Of Integer)("InternalFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("InternalFlag") = value
                End Set
            End Property

            Public Property InvestmentPolicy As String
                Get
                    Return GetValue(Of String)("InvestmentPolicy")
                End Get
                Set(ByVal value As String)
                    Me("InvestmentPolicy") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate have the same names and types as in the other tables of this
            ''' dataset.
            ''' </summary>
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

            Public Property Manager As String
                Get
                    Return GetValue(Of String)("Manager")
                End Get
                Set(ByVal value As String)
                    Me("Manager") = value
                End Set
            End Property

            ''' <summary>
            ''' MaturityDate and StartDate are both DateTime columns. Nothing in this class checks
            ''' that one comes before the other.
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
            ''' MaxSettLag is an Int32 column, and its companion MaxSettLagType is a separate String
            ''' column. The two are set independently, with no link between them in this class.
            ''' </summary>
            Public Property MaxSettLag As Integer
                Get
                    Return GetValue(Of Integer)("MaxSettLag")
                End Get
                Set(ByVal value As Integer)
                    Me("MaxSettLag") = value
                End Set
            End Property

            Public Property MaxSettLagType As String
                Get
                    Return GetValue(Of String)("MaxSettLagType")
                End Get
                Set(ByVal value As String)
                    Me("MaxSettLagType") = value
                End Set
            End Property

            ''' <summary>
            ''' MaxUnits and MinSwitchUnit are Decimal, so fractional unit counts such as 12.5 can
            ''' be stored.
            ''' </summary>
            Public Property MaxUnits As Decimal
                Get
                    Return GetValue(Of Decimal)("MaxUnits")
                End Get
                Set(ByVal value As Decimal)
                    Me("MaxUnits") = value
                End Set
            End Property

            ''' <summary>
            ''' MinAccBalance and the Min columns after it are all Decimal. No property here
            ''' compares them with one another or enforces a minimum on what is assigned.
            ''' </summary>
            Public Property MinAccBalance As Decimal
                Get
                    Return GetValue(Of Decimal)("MinAccBalance")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinAccBalance") = value
                End Set
            End Property

            Public Property MinAddInvAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("MinAddInvAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinAddInvAmt") = value
                End Set
            End Property

            Public Property MinInitInvAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("MinInitInvAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinInitInvAmt") = value
                End Set
            End Property

            Public Property MinRedeemAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("MinRedeemAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinRedeemAmt") = value
                End Set
            End Property

            Public Property MinSwitchUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("MinSwitchUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinSwitchUnit") = value
                End Set
            End Property

            Public Property MinUTFSize As Decimal
                Get
                    Return GetValue(Of Decimal)("MinUTFSize")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinUTFSize") = value
                End Set
            End Property

            ''' <summary>
            ''' MngFeeRate and PerfFeeRate are Decimal columns. The setter stores whatever value it
            ''' is given, with no range check.
            ''' </summary>
            Public Property MngFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("MngFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("MngFeeRate") = value
                End Set
            End Property

            Public Property PerfFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("PerfFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("PerfFeeRate") = value
                End Set
            End Property

            ''' <summary>
            ''' PriceRounding and UnitRounding are Int32 columns. This class only stores them and
            ''' applies no rounding itself.
            ''' </summary>
            Public Property PriceRounding As Integer
                Get
                    Return GetValue(Of Integer)("PriceRounding")
                End Get
                Set(ByVal value As Integer)
                    Me("PriceRounding") = value
                End Set
            End Property

            ''' <summary>
            ''' PRSSchemeFlag is Boolean, like EPFSchemeFlag above.
            ''' </summary>
            Public Property PRSSchemeFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("PRSSchemeFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("PRSSchemeFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' The properties from qBankAccountCode to qUTFType are all String columns whose names
            ''' begin with a lower-case q. In the constructor's column list they sort between the P
            ''' and R names.
            ''' </summary>
            Public Property qBankAccountCode As String
                Get
                    Return GetValue(Of String)("qBankAccountCode")
                End Get
                Set(ByVal value As String)
                    Me("qBankAccountCode") = value
                End Set
            End Property

            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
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

            Public Property qSwitchGroup As String
                Get
                    Return GetValue(Of String)("qSwitchGroup")
                End Get
                Set(ByVal value As String)
                    Me("qSwitchGroup") = value
                End Set
            End Property

            Public Property qUTFClassCode As String
                Get
                    Return GetValue(Of String)("qUTFClassCode")
                End Get
                Set(ByVal value As String)
                    Me("qUTFClassCode") = value
                End Set
            End Property

            Public Property qUTFComCategory As String
                Get
                    Return GetValue(Of String)("qUTFComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qUTFComCategory") = value
                End Set
            End Property

            Public Property qUTFLink As String
                Get
                    Return GetValue(Of String)("qUTFLink")
                End Get
                Set(ByVal value As String)
                    Me("qUTFLink") = value
                End Set
            End Property

            Public Property qUTFProcessGrpID As String
                Get
                    Return GetValue(Of String)("qUTFProcessGrpID")
                End Get
                Set(ByVal value As String)
                    Me("qUTFProcessGrpID") = value
                End Set
            End Property

            Public Property qUTFStructure As String
                Get
                    Return GetValue(Of String)("qUTFStructure")
                End Get
                Set(ByVal value As String)
                    Me("qUTFStructure") = value
                End Set
            End Property

            Public Property qUTFType As String
                Get
                    Return GetValue(Of String)("qUTFType")
                End Get
                Set(ByVal value As String)
                    Me("qUTFType") = value
                End Set
            End Property

            ''' <summary>
            ''' RedeemMethod and UpFrontCalcMethod are Int32 columns. This class attaches no named
            ''' values to the integers they hold.
            ''' </summary>
            Public Property RedeemMethod As Integer
                Get
                    Return GetValue(Of Integer)("RedeemMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("RedeemMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' ReInvWithCost, SwitchFlag, TrailerFlag, UpfrontInCost and UTFClearBasis are Boolean
            ''' columns, read with GetValue(Of Boolean).
            ''' </summary>
            Public Property ReInvWithCost As Boolean
                Get
                    Return GetValue(Of Boolean)("ReInvWithCost")
                End Get
                Set(ByVal value As Boolean)
                    Me("ReInvWithCost") = value
                End Set
            End Property

            Public Property SettlementLag As Integer
                Get
                    Return GetValue(Of Integer)("SettlementLag")
                End Get
                Set(ByVal value As Integer)
                    Me("SettlementLag") = value
                End Set
            End Property

            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property

            Public Property SwitchFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("SwitchFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("SwitchFlag") = value
                End Set
            End Property

            Public Property TrailerFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("TrailerFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("TrailerFlag") = value
                End Set
            End Property

            Public Property Trustee As String
                Get
                    Return GetValue(Of String)("Trustee")
                End Get
                Set(ByVal value As String)
                    Me("Trustee") = value
                End Set
            End Property

            Public Property UnitRounding As Integer
                Get
                    Return GetValue(Of Integer)("UnitRounding")
                End Get
                Set(ByVal value As Integer)
                    Me("UnitRounding") = value
                End Set
            End Property

            Public Property UpFrontCalcMethod As Integer
                Get
                    Return GetValue(Of Integer)("UpFrontCalcMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("UpFrontCalcMethod") = value
                End Set
            End Property

            Public Property UpfrontInCost As Boolean
                Get
                    Return GetValue(Of Boolean)("UpfrontInCost")
                End Get
                Set(ByVal value As Boolean)
                    Me("UpfrontInCost") = value
                End Set
            End Property

            Public Property UTFClearBasis As Boolean
                Get
                    Return GetValue(Of Boolean)("UTFClearBasis")
                End Get
                Set(ByVal value As Boolean)
                    Me("UTFClearBasis") = value
                End Set
            End Property

            ''' <summary>
            ''' UTFTenure is Int32. UTFUniverse, the last column, is String.
            ''' </summary>
            Public Property UTFTenure As Integer
                Get
                    Return GetValue(Of Integer)("UTFTenure")
                End Get
                Set(ByVal value As Integer)
                    Me("UTFTenure") = value
                End Set
            End Property

            Public Property UTFUniverse As String
                Get
                    Return GetValue(Of String)("UTFUniverse")
                End Get
                Set(ByVal value As String)
                    Me("UTFUniverse") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
