' Stand-in for the aaAAAFundSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table with well over a hundred columns of type String, Int32, Decimal, Double, DateTime
        ''' and Boolean. Each declared column has a property of the matching VB type on
        ''' aaAAAFundSdfRow.
        ''' </summary>
        Public Class aaAAAFundSdfDataTable
            Inherits FendarenDataTable(Of aaAAAFundSdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate column name and type. The
                ' properties below are sorted by name rather than kept in this order, so when
                ' changing a column's type, find it here by name and change the property's
                ' GetValue type and setter type with it. SkipLimitCheck is the only Boolean
                ' column.
                MyBase.New("aaAAAFundSdf", "FundCurrency", GetType(String), "Address", GetType(String), "ADI", GetType(String), "ADINo", GetType(String), "BndInLimit", GetType(Decimal), "BndMonitorFlag", GetType(Int32), "BNDSource", GetType(String), "BondProcess", GetType(Int32), "EQTProcess", GetType(Int32), "ContactPerson", GetType(String), "CreditLimit", GetType(Decimal), "Email", GetType(String), "EqtMonitorFlag", GetType(Int32), "EQTSource", GetType(String), "DEVSource", GetType(String), "FWDValuMethod", GetType(Int32), "ExtBnkAcc", GetType(String), "Fax", GetType(String), "FinanceYrEnd", GetType(DateTime), "FinanceYrStart", GetType(DateTime), "ForeignFlag", GetType(Int32), "WithdrawalFlag", GetType(Int32), "ForeignLiquidityCurr", GetType(String), "FundCycle", GetType(String), "FundDesc", GetType(String), "FundName", GetType(String), "FundPaidUpCapital", GetType(Decimal), "FundPrefix", GetType(String), "FundPrefixMap", GetType(String), "FundSortIndex", GetType(Double), "FXSource", GetType(String), "HiddenAdd1", GetType(String), "HiddenAdd2", GetType(String), "HiddenAdd3", GetType(String), "HiddenName1", GetType(String), "HiddenName2", GetType(String), "IC", GetType(String), "Inactive", GetType(Int32), "Islamic", GetType(Int32), "KWSPCode", GetType(String), "LimitGrp", GetType(Int32), "ManagementFee", GetType(Decimal), "MaxTenor", GetType(Double), "MgsFlag", GetType(Int32), "NomFinanceYrEnd", GetType(DateTime), "InactiveDate", GetType(DateTime), "PaymentEntityFor", GetType(String), "PaymentEntityLoc", GetType(String), "PayMgtFeeFlag", GetType(Int32), "PayOthFeeFlag", GetType(Int32), "PlaceFlag", GetType(Int32), "PostCode", GetType(String), "PrintPageFlag", GetType(Double), "qCDSAcc", GetType(String), "qCountry", GetType(String), "qState", GetType(String), "qCity", GetType(String), "qCompanyID", GetType(String), "qCPCode", GetType(String), "MirrorMstFund", GetType(String), "qCshCPGroup", GetType(String), "qFundCode", GetType(String), "qFundType", GetType(String), "qInvType", GetType(String), "qCshInvType", GetType(String), "qBndInvType", GetType(String), "qEqtInvType", GetType(String), "qIndexBenchmark", GetType(String), "qIndexBenchmarkPlus", GetType(Double), "qManagerCode", GetType(String), "SMFIslamic", GetType(Int32), "SpecialValuation", GetType(Int32), "StampDutyFlag", GetType(Int32), "Tel", GetType(String), "TrusteeFee", GetType(Decimal), "UTFlag", GetType(Int32), "ValuationMethod", GetType(Int32), "Website", GetType(String), "_31DLimit", GetType(Decimal), "_7DLimit", GetType(Decimal), "qModalCode", GetType(String), "RollEOYFlag", GetType(Int32), "MonitorFlag", GetType(Int32), "SkipLimitCheck", GetType(Boolean), "MaxPriceFall", GetType(String), "MaxPriceRise", GetType(String), "InitOffPrice", GetType(Decimal), "RiskFactor", GetType(String), "EndInitOffPeriod", GetType(DateTime), "ShadowFlag", GetType(Int32), "ExchangeGnLFlag", GetType(Int32), "ExpFlag", GetType(Int32), "GSTExpFlag", GetType(Int32), "UPCapSettLeg", GetType(String), "FundCountryID", GetType(String), "qStrategyCode", GetType(String), "AmortMethod", GetType(Int32), "SkipAmortAccre", GetType(Int32), "IncPurificationFlag", GetType(Int32), "UPMultiClassType", GetType(Int32), "FG1", GetType(String), "FG2", GetType(String), "EOYRolloverGraceMth", GetType(Int32), "CshAccruedValuation", GetType(Int32), "PricingCurrency", GetType(String), "BondTrnMethod", GetType(String), "AgentCode", GetType(String), "PerfFeeFreq", GetType(Int32), "PerfFeeRate", GetType(Decimal), "BaseFundCode", GetType(String), "CPAccIntCalc", GetType(Int32), "BndAccIntCalc", GetType(Int32), "LicenseAgent", GetType(String), "LastAccCloseDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LastMailDate", GetType(String), "MailFlag", GetType(Int32))
            End Sub

            Public Function NewaaAAAFundSdfRow() As aaAAAFundSdfRow
                ' Narrows the base NewRow result to aaAAAFundSdfRow; a row of any other type
                ' throws InvalidCastException.
                Return CType(NewRow(), aaAAAFundSdfRow)
            End Function
        End Class

        Public Class aaAAAFundSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built from a DataRowBuilder supplied by the table, so callers obtain them
            ''' through NewaaAAAFundSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' String column. Like every String property here, the value passes through unchanged,
            ''' with no trimming, length check or format check.
            ''' </summary>
            Public Property ADI As String
                Get
                    Return GetValue(Of String)("ADI")
                End Get
                Set(ByVal value As String)
                    Me("ADI") = value
                End Set
            End Property

            ''' <summary>
            ''' Also String despite the No suffix, so comparing or sorting on it is textual: "10"
            ''' sorts before "9".
            ''' </summary>
            Public Property ADINo As String
                Get
                    Return GetValue(Of String)("ADINo")
                End Get
                Set(ByVal value As String)
                    Me("ADINo") = value
                End Set
            End Property

            ''' <summary>
            ''' A single String column; HiddenAdd1 to HiddenAdd3 are separate columns and are not
            ''' combined with it here.
            ''' </summary>
            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
                End Set
            End Property

            ''' <summary>
            ''' String, read and written under the exact name "AgentCode" that the constructor
            ''' declares.
            ''' </summary>
            Public Property AgentCode As String
                Get
                    Return GetValue(Of String)("AgentCode")
                End Get
                Set(ByVal value As String)
                    Me("AgentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer code stored as Int32; this class accepts any Integer and maps no value to a
            ''' meaning.
            ''' </summary>
            Public Property AmortMethod As Integer
                Get
                    Return GetValue(Of Integer)("AmortMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("AmortMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' The name is the upper-case BNDSource, and the strings given to GetValue and the
            ''' indexer repeat that spelling exactly.
            ''' </summary>
            Public Property BNDSource As String
                Get
                    Return GetValue(Of String)("BNDSource")
                End Get
                Set(ByVal value As String)
                    Me("BNDSource") = value
                End Set
            End Property

            ''' <summary>
            ''' String; nothing here checks that it matches the qFundCode of another row.
            ''' </summary>
            Public Property BaseFundCode As String
                Get
                    Return GetValue(Of String)("BaseFundCode")
                End Get
                Set(ByVal value As String)
                    Me("BaseFundCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer stored as the declared Int32; CPAccIntCalc has the same shape and is set
            ''' separately.
            ''' </summary>
            Public Property BndAccIntCalc As Integer
                Get
                    Return GetValue(Of Integer)("BndAccIntCalc")
                End Get
                Set(ByVal value As Integer)
                    Me("BndAccIntCalc") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal keeps base-10 amounts exact: 0.1 + 0.2 stored here reads back as 0.3, where
            ''' a Double column would give 0.30000000000000004.
            ''' </summary>
            Public Property BndInLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("BndInLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("BndInLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag. EqtMonitorFlag and MonitorFlag are separate columns, and this class
            ''' does not keep the three in step.
            ''' </summary>
            Public Property BndMonitorFlag As Integer
                Get
                    Return GetValue(Of Integer)("BndMonitorFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("BndMonitorFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer; written independently of EQTProcess.
            ''' </summary>
            Public Property BondProcess As Integer
                Get
                    Return GetValue(Of Integer)("BondProcess")
                End Get
                Set(ByVal value As Integer)
                    Me("BondProcess") = value
                End Set
            End Property

            ''' <summary>
            ''' String, unlike the Integer method columns such as AmortMethod and ValuationMethod,
            ''' so callers compare it as text.
            ''' </summary>
            Public Property BondTrnMethod As String
                Get
                    Return GetValue(Of String)("BondTrnMethod")
                End Get
                Set(ByVal value As String)
                    Me("BondTrnMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, with the same shape as BndAccIntCalc.
            ''' </summary>
            Public Property CPAccIntCalc As Integer
                Get
                    Return GetValue(Of Integer)("CPAccIntCalc")
                End Get
                Set(ByVal value As Integer)
                    Me("CPAccIntCalc") = value
                End Set
            End Property

            ''' <summary>
            ''' String, passed straight to the row indexer on set.
            ''' </summary>
            Public Property ContactPerson As String
                Get
                    Return GetValue(Of String)("ContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("ContactPerson") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, so large limits keep every digit within Decimal's 28 to 29 significant
            ''' digits.
            ''' </summary>
            Public Property CreditLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("CreditLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("CreditLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer code held as Int32; no range check here.
            ''' </summary>
            Public Property CshAccruedValuation As Integer
                Get
                    Return GetValue(Of Integer)("CshAccruedValuation")
                End Get
                Set(ByVal value As Integer)
                    Me("CshAccruedValuation") = value
                End Set
            End Property

            ''' <summary>
            ''' String; one of the four …Source columns along with BNDSource, EQTSource and
            ''' FXSource, each set on its own.
            ''' </summary>
            Public Property DEVSource As String
                Get
                    Return GetValue(Of String)("DEVSource")
                End Get
                Set(ByVal value As String)
                    Me("DEVSource") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer count with no range check, so a negative value is stored as given.
            ''' </summary>
            Public Property EOYRolloverGraceMth As Integer
                Get
                    Return GetValue(Of Integer)("EOYRolloverGraceMth")
                End Get
                Set(ByVal value As Integer)
                    Me("EOYRolloverGraceMth") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer; changing it leaves BondProcess untouched.
            ''' </summary>
            Public Property EQTProcess As Integer
                Get
                    Return GetValue(Of Integer)("EQTProcess")
                End Get
                Set(ByVal value As Integer)
                    Me("EQTProcess") = value
                End Set
            End Property

            ''' <summary>
            ''' String, spelled with upper-case EQT, as the constructor declares it.
            ''' </summary>
            Public Property EQTSource As String
                Get
                    Return GetValue(Of String)("EQTSource")
                End Get
                Set(ByVal value As String)
                    Me("EQTSource") = value
                End Set
            End Property

            ''' <summary>
            ''' String; no address format check happens in this class.
            ''' </summary>
            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            ''' <summary>
            ''' Date property over a DateTime column. Assigning Nothing yields Date.MinValue, which
            ''' is stored as a real date.
            ''' </summary>
            Public Property EndInitOffPeriod As Date
                Get
                    Return GetValue(Of Date)("EndInitOffPeriod")
                End Get
                Set(ByVal value As Date)
                    Me("EndInitOffPeriod") = value
                End Set
            End Property

            ''' <summary>
            ''' Spelled Eqt here but EQT in EQTProcess and EQTSource; each key string must keep its
            ''' own spelling as declared.
            ''' </summary>
            Public Property EqtMonitorFlag As Integer
                Get
                    Return GetValue(Of Integer)("EqtMonitorFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("EqtMonitorFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag; any Integer is accepted, not only 0 or 1.
            ''' </summary>
            Public Property ExchangeGnLFlag As Integer
                Get
                    Return GetValue(Of Integer)("ExchangeGnLFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ExchangeGnLFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, independent of GSTExpFlag.
            ''' </summary>
            Public Property ExpFlag As Integer
                Get
                    Return GetValue(Of Integer)("ExpFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ExpFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, stored unchanged.
            ''' </summary>
            Public Property ExtBnkAcc As String
                Get
                    Return GetValue(Of String)("ExtBnkAcc")
                End Get
                Set(ByVal value As String)
                    Me("ExtBnkAcc") = value
                End Set
            End Property

            ''' <summary>
            ''' String; FG1 and FG2 are two independent columns.
            ''' </summary>
            Public Property FG1 As String
                Get
                    Return GetValue(Of String)("FG1")
                End Get
                Set(ByVal value As String)
                    Me("FG1") = value
                End Set
            End Property

            ''' <summary>
            ''' String, set separately from FG1.
            ''' </summary>
            Public Property FG2 As String
                Get
                    Return GetValue(Of String)("FG2")
                End Get
                Set(ByVal value As String)
                    Me("FG2") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, separate from ValuationMethod; setting one does not change the other.
            ''' </summary>
            Public Property FWDValuMethod As Integer
                Get
                    Return GetValue(Of Integer)("FWDValuMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("FWDValuMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' String source column, like the other …Source columns.
            ''' </summary>
            Public Property FXSource As String
                Get
                    Return GetValue(Of String)("FXSource")
                End Get
                Set(ByVal value As String)
                    Me("FXSource") = value
                End Set
            End Property

            ''' <summary>
            ''' String, so separators and leading zeros are kept as entered.
            ''' </summary>
            Public Property Fax As String
                Get
                    Return GetValue(Of String)("Fax")
                End Get
                Set(ByVal value As String)
                    Me("Fax") = value
                End Set
            End Property

            ''' <summary>
            ''' Date. Nothing here enforces FinanceYrStart &lt;= FinanceYrEnd, so the two can be set
            ''' in any order and may disagree.
            ''' </summary>
            Public Property FinanceYrEnd As Date
                Get
                    Return GetValue(Of Date)("FinanceYrEnd")
                End Get
                Set(ByVal value As Date)
                    Me("FinanceYrEnd") = value
                End Set
            End Property

            ''' <summary>
            ''' Date, set independently of FinanceYrEnd and NomFinanceYrEnd.
            ''' </summary>
            Public Property FinanceYrStart As Date
                Get
                    Return GetValue(Of Date)("FinanceYrStart")
                End Get
                Set(ByVal value As Date)
                    Me("FinanceYrStart") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag with no value restriction in this class.
            ''' </summary>
            Public Property ForeignFlag As Integer
                Get
                    Return GetValue(Of Integer)("ForeignFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ForeignFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, held separately from FundCurrency and PricingCurrency.
            ''' </summary>
            Public Property ForeignLiquidityCurr As String
                Get
                    Return GetValue(Of String)("ForeignLiquidityCurr")
                End Get
                Set(ByVal value As String)
                    Me("ForeignLiquidityCurr") = value
                End Set
            End Property

            ''' <summary>
            ''' String, held apart from qCountry; this class does not keep the two consistent.
            ''' </summary>
            Public Property FundCountryID As String
                Get
                    Return GetValue(Of String)("FundCountryID")
                End Get
                Set(ByVal value As String)
                    Me("FundCountryID") = value
                End Set
            End Property

            ''' <summary>
            ''' The first column the constructor declares; String, like PricingCurrency.
            ''' </summary>
            Public Property FundCurrency As String
                Get
                    Return GetValue(Of String)("FundCurrency")
                End Get
                Set(ByVal value As String)
                    Me("FundCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' String, stored unchanged.
            ''' </summary>
            Public Property FundCycle As String
                Get
                    Return GetValue(Of String)("FundCycle")
                End Get
                Set(ByVal value As String)
                    Me("FundCycle") = value
                End Set
            End Property

            ''' <summary>
            ''' String, separate from FundName.
            ''' </summary>
            Public Property FundDesc As String
                Get
                    Return GetValue(Of String)("FundDesc")
                End Get
                Set(ByVal value As String)
                    Me("FundDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' String; no uniqueness is checked here.
            ''' </summary>
            Public Property FundName As String
                Get
                    Return GetValue(Of String)("FundName")
                End Get
                Set(ByVal value As String)
                    Me("FundName") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, so amounts keep exact decimal digits.
            ''' </summary>
            Public Property FundPaidUpCapital As Decimal
                Get
                    Return GetValue(Of Decimal)("FundPaidUpCapital")
                End Get
                Set(ByVal value As Decimal)
                    Me("FundPaidUpCapital") = value
                End Set
            End Property

            ''' <summary>
            ''' String here, whereas aaAAAFundGrpSdf declares FundGrpPrefix as Int32, so "07" keeps
            ''' its leading zero in this column but would become 7 in that one.
            ''' </summary>
            Public Property FundPrefix As String
                Get
                    Return GetValue(Of String)("FundPrefix")
                End Get
                Set(ByVal value As String)
                    Me("FundPrefix") = value
                End Set
            End Property

            ''' <summary>
            ''' String, with the same contrast to the Int32 FundGrpPrefixMap.
            ''' </summary>
            Public Property FundPrefixMap As String
                Get
                    Return GetValue(Of String)("FundPrefixMap")
                End Get
                Set(ByVal value As String)
                    Me("FundPrefixMap") = value
                End Set
            End Property

            ''' <summary>
            ''' Double, so a fractional index such as 1.5 fits between 1 and 2; comparisons follow
            ''' floating-point rules.
            ''' </summary>
            Public Property FundSortIndex As Double
                Get
                    Return GetValue(Of Double)("FundSortIndex")
                End Get
                Set(ByVal value As Double)
                    Me("FundSortIndex") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, independent of ExpFlag.
            ''' </summary>
            Public Property GSTExpFlag As Integer
                Get
                    Return GetValue(Of Integer)("GSTExpFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("GSTExpFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String. HiddenAdd1 to HiddenAdd3, HiddenName1 and HiddenName2 are five independent
            ''' columns.
            ''' </summary>
            Public Property HiddenAdd1 As String
                Get
                    Return GetValue(Of String)("HiddenAdd1")
                End Get
                Set(ByVal value As String)
                    Me("HiddenAdd1") = value
                End Set
            End Property

            ''' <summary>
            ''' String, set separately from HiddenAdd1 and HiddenAdd3.
            ''' </summary>
            Public Property HiddenAdd2 As String
                Get
                    Return GetValue(Of String)("HiddenAdd2")
                End Get
                Set(ByVal value As String)
                    Me("HiddenAdd2") = value
                End Set
            End Property

            ''' <summary>
            ''' String, the third of the hidden address columns.
            ''' </summary>
            Public Property HiddenAdd3 As String
                Get
                    Return GetValue(Of String)("HiddenAdd3")
                End Get
                Set(ByVal value As String)
                    Me("HiddenAdd3") = value
                End Set
            End Property

            ''' <summary>
            ''' String, independent of the other hidden name column.
            ''' </summary>
            Public Property HiddenName1 As String
                Get
                    Return GetValue(Of String)("HiddenName1")
                End Get
                Set(ByVal value As String)
                    Me("HiddenName1") = value
                End Set
            End Property

            ''' <summary>
            ''' String, paired in naming only with HiddenName1.
            ''' </summary>
            Public Property HiddenName2 As String
                Get
                    Return GetValue(Of String)("HiddenName2")
                End Get
                Set(ByVal value As String)
                    Me("HiddenName2") = value
                End Set
            End Property

            ''' <summary>
            ''' String column, stored unchanged.
            ''' </summary>
            Public Property IC As String
                Get
                    Return GetValue(Of String)("IC")
                End Get
                Set(ByVal value As String)
                    Me("IC") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, not Boolean. InactiveDate is a separate column and is neither set nor
            ''' cleared when this one changes.
            ''' </summary>
            Public Property Inactive As Integer
                Get
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    Me("Inactive") = value
                End Set
            End Property

            ''' <summary>
            ''' Date; Nothing becomes Date.MinValue rather than an empty value.
            ''' </summary>
            Public Property InactiveDate As Date
                Get
                    Return GetValue(Of Date)("InactiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("InactiveDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag stored as Int32.
            ''' </summary>
            Public Property IncPurificationFlag As Integer
                Get
                    Return GetValue(Of Integer)("IncPurificationFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("IncPurificationFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, whereas MaxPriceFall and MaxPriceRise are String, so those two need parsing
            ''' before any arithmetic with this price.
            ''' </summary>
            Public Property InitOffPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("InitOffPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("InitOffPrice") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, separate from SMFIslamic.
            ''' </summary>
            Public Property Islamic As Integer
                Get
                    Return GetValue(Of Integer)("Islamic")
                End Get
                Set(ByVal value As Integer)
                    Me("Islamic") = value
                End Set
            End Property

            ''' <summary>
            ''' String code, stored unchanged.
            ''' </summary>
            Public Property KWSPCode As String
                Get
                    Return GetValue(Of String)("KWSPCode")
                End Get
                Set(ByVal value As String)
                    Me("KWSPCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String; this class does not fill it in automatically, so the caller sets it.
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
            ''' Date set only by the caller; the class does not stamp the current time.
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
            ''' Date, independent of FinanceYrEnd and NomFinanceYrEnd.
            ''' </summary>
            Public Property LastAccCloseDate As Date
                Get
                    Return GetValue(Of Date)("LastAccCloseDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastAccCloseDate") = value
                End Set
            End Property

            ''' <summary>
            ''' String, unlike the DateTime columns, so ordering is text ordering: "9/1" sorts after
            ''' "10/1".
            ''' </summary>
            Public Property LastMailDate As String
                Get
                    Return GetValue(Of String)("LastMailDate")
                End Get
                Set(ByVal value As String)
                    Me("LastMailDate") = value
                End Set
            End Property

            ''' <summary>
            ''' String, separate from AgentCode.
            ''' </summary>
            Public Property LicenseAgent As String
                Get
                    Return GetValue(Of String)("LicenseAgent")
                End Get
                Set(ByVal value As String)
                    Me("LicenseAgent") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer group number with no range check.
            ''' </summary>
            Public Property LimitGrp As Integer
                Get
                    Return GetValue(Of Integer)("LimitGrp")
                End Get
                Set(ByVal value As Integer)
                    Me("LimitGrp") = value
                End Set
            End Property

            ''' <summary>
            ''' The last column the constructor declares; Integer.
            ''' </summary>
            Public Property MailFlag As Integer
                Get
                    Return GetValue(Of Integer)("MailFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("MailFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, like TrusteeFee and PerfFeeRate.
            ''' </summary>
            Public Property ManagementFee As Decimal
                Get
                    Return GetValue(Of Decimal)("ManagementFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("ManagementFee") = value
                End Set
            End Property

            ''' <summary>
            ''' String, not a number, so a value such as "10" has to be parsed before arithmetic.
            ''' </summary>
            Public Property MaxPriceFall As String
                Get
                    Return GetValue(Of String)("MaxPriceFall")
                End Get
                Set(ByVal value As String)
                    Me("MaxPriceFall") = value
                End Set
            End Property

            ''' <summary>
            ''' String, with the same handling as MaxPriceFall.
            ''' </summary>
            Public Property MaxPriceRise As String
                Get
                    Return GetValue(Of String)("MaxPriceRise")
                End Get
                Set(ByVal value As String)
                    Me("MaxPriceRise") = value
                End Set
            End Property

            ''' <summary>
            ''' Double, so fractional values are allowed and follow binary floating-point rounding.
            ''' </summary>
            Public Property MaxTenor As Double
                Get
                    Return GetValue(Of Double)("MaxTenor")
                End Get
                Set(ByVal value As Double)
                    Me("MaxTenor") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property MgsFlag As Integer
                Get
                    Return GetValue(Of Integer)("MgsFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("MgsFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String code; no lookup of the named fund happens here.
            ''' </summary>
            Public Property MirrorMstFund As String
                Get
                    Return GetValue(Of String)("MirrorMstFund")
                End Get
                Set(ByVal value As String)
                    Me("MirrorMstFund") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, kept apart from BndMonitorFlag and EqtMonitorFlag.
            ''' </summary>
            Public Property MonitorFlag As Integer
                Get
                    Return GetValue(Of Integer)("MonitorFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("MonitorFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Date, separate from FinanceYrEnd.
            ''' </summary>
            Public Property NomFinanceYrEnd As Date
                Get
                    Return GetValue(Of Date)("NomFinanceYrEnd")
                End Get
                Set(ByVal value As Date)
                    Me("NomFinanceYrEnd") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag, independent of PayOthFeeFlag.
            ''' </summary>
            Public Property PayMgtFeeFlag As Integer
                Get
                    Return GetValue(Of Integer)("PayMgtFeeFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("PayMgtFeeFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property PayOthFeeFlag As Integer
                Get
                    Return GetValue(Of Integer)("PayOthFeeFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("PayOthFeeFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, separate from PaymentEntityLoc.
            ''' </summary>
            Public Property PaymentEntityFor As String
                Get
                    Return GetValue(Of String)("PaymentEntityFor")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntityFor") = value
                End Set
            End Property

            ''' <summary>
            ''' String, stored unchanged.
            ''' </summary>
            Public Property PaymentEntityLoc As String
                Get
                    Return GetValue(Of String)("PaymentEntityLoc")
                End Get
                Set(ByVal value As String)
                    Me("PaymentEntityLoc") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, stored as given with no check against PerfFeeRate.
            ''' </summary>
            Public Property PerfFeeFreq As Integer
                Get
                    Return GetValue(Of Integer)("PerfFeeFreq")
                End Get
                Set(ByVal value As Integer)
                    Me("PerfFeeFreq") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal rate; no range check here, so any Decimal is stored.
            ''' </summary>
            Public Property PerfFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("PerfFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("PerfFeeRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property PlaceFlag As Integer
                Get
                    Return GetValue(Of Integer)("PlaceFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("PlaceFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, so leading zeros survive: "01000" stays "01000" rather than becoming 1000.
            ''' </summary>
            Public Property PostCode As String
                Get
                    Return GetValue(Of String)("PostCode")
                End Get
                Set(ByVal value As String)
                    Me("PostCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String, separate from FundCurrency.
            ''' </summary>
            Public Property PricingCurrency As String
                Get
                    Return GetValue(Of String)("PricingCurrency")
                End Get
                Set(ByVal value As String)
                    Me("PricingCurrency") = value
                End Set
            End Property

            ''' <summary>
            ''' Double, although the other …Flag columns are Int32; GetValue(Of Double) must stay
            ''' Double to match the declared column type.
            ''' </summary>
            Public Property PrintPageFlag As Double
                Get
                    Return GetValue(Of Double)("PrintPageFlag")
                End Get
                Set(ByVal value As Double)
                    Me("PrintPageFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, even though the name ends in Factor, so numeric use needs parsing.
            ''' </summary>
            Public Property RiskFactor As String
                Get
                    Return GetValue(Of String)("RiskFactor")
                End Get
                Set(ByVal value As String)
                    Me("RiskFactor") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property RollEOYFlag As Integer
                Get
                    Return GetValue(Of Integer)("RollEOYFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("RollEOYFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, independent of Islamic.
            ''' </summary>
            Public Property SMFIslamic As Integer
                Get
                    Return GetValue(Of Integer)("SMFIslamic")
                End Get
                Set(ByVal value As Integer)
                    Me("SMFIslamic") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property ShadowFlag As Integer
                Get
                    Return GetValue(Of Integer)("ShadowFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ShadowFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, not Boolean, despite the Skip prefix shared with SkipLimitCheck.
            ''' </summary>
            Public Property SkipAmortAccre As Integer
                Get
                    Return GetValue(Of Integer)("SkipAmortAccre")
                End Get
                Set(ByVal value As Integer)
                    Me("SkipAmortAccre") = value
                End Set
            End Property

            ''' <summary>
            ''' The one Boolean column: set True or False, not 1 or 0 as with the Integer flags.
            ''' </summary>
            Public Property SkipLimitCheck As Boolean
                Get
                    Return GetValue(Of Boolean)("SkipLimitCheck")
                End Get
                Set(ByVal value As Boolean)
                    Me("SkipLimitCheck") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, held as Int32.
            ''' </summary>
            Public Property SpecialValuation As Integer
                Get
                    Return GetValue(Of Integer)("SpecialValuation")
                End Get
                Set(ByVal value As Integer)
                    Me("SpecialValuation") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property StampDutyFlag As Integer
                Get
                    Return GetValue(Of Integer)("StampDutyFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("StampDutyFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' String, keeping any separators as entered.
            ''' </summary>
            Public Property Tel As String
                Get
                    Return GetValue(Of String)("Tel")
                End Get
                Set(ByVal value As String)
                    Me("Tel") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, with the same exactness as ManagementFee.
            ''' </summary>
            Public Property TrusteeFee As Decimal
                Get
                    Return GetValue(Of Decimal)("TrusteeFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("TrusteeFee") = value
                End Set
            End Property

            ''' <summary>
            ''' String, stored unchanged.
            ''' </summary>
            Public Property UPCapSettLeg As String
                Get
                    Return GetValue(Of String)("UPCapSettLeg")
                End Get
                Set(ByVal value As String)
                    Me("UPCapSettLeg") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer type code.
            ''' </summary>
            Public Property UPMultiClassType As Integer
                Get
                    Return GetValue(Of Integer)("UPMultiClassType")
                End Get
                Set(ByVal value As Integer)
                    Me("UPMultiClassType") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property UTFlag As Integer
                Get
                    Return GetValue(Of Integer)("UTFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("UTFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer, set independently of FWDValuMethod and SpecialValuation.
            ''' </summary>
            Public Property ValuationMethod As Integer
                Get
                    Return GetValue(Of Integer)("ValuationMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("ValuationMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' String; no format check.
            ''' </summary>
            Public Property Website As String
                Get
                    Return GetValue(Of String)("Website")
                End Get
                Set(ByVal value As String)
                    Me("Website") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer flag.
            ''' </summary>
            Public Property WithdrawalFlag As Integer
                Get
                    Return GetValue(Of Integer)("WithdrawalFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("WithdrawalFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' The leading underscore belongs to both the property and the column name string, so
            ''' the column is "_31DLimit", not "31DLimit".
            ''' </summary>
            Public Property _31DLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("_31DLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("_31DLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal, named and keyed like _31DLimit, with the underscore kept in the string.
            ''' </summary>
            Public Property _7DLimit As Decimal
                Get
                    Return GetValue(Of Decimal)("_7DLimit")
                End Get
                Set(ByVal value As Decimal)
                    Me("_7DLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' String; one of four investment-type columns with qInvType, qCshInvType and
            ''' qEqtInvType, each set separately.
            ''' </summary>
            Public Property qBndInvType As String
                Get
                    Return GetValue(Of String)("qBndInvType")
                End Get
                Set(ByVal value As String)
                    Me("qBndInvType") = value
                End Set
            End Property

            ''' <summary>
            ''' String, stored unchanged.
            ''' </summary>
            Public Property qCDSAcc As String
                Get
                    Return GetValue(Of String)("qCDSAcc")
                End Get
                Set(ByVal value As String)
                    Me("qCDSAcc") = value
                End Set
            End Property

            ''' <summary>
            ''' String code, separate from qCshCPGroup.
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
            ''' String. qCity, qState and qCountry are independent and not cross-checked here.
            ''' </summary>
            Public Property qCity As String
                Get
                    Return GetValue(Of String)("qCity")
                End Get
                Set(ByVal value As String)
                    Me("qCity") = value
                End Set
            End Property

            ''' <summary>
            ''' String identifier.
            ''' </summary>
            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property

            ''' <summary>
            ''' String, separate from FundCountryID.
            ''' </summary>
            Public Property qCountry As String
                Get
                    Return GetValue(Of String)("qCountry")
                End Get
                Set(ByVal value As String)
                    Me("qCountry") = value
                End Set
            End Property

            ''' <summary>
            ''' String group code.
            ''' </summary>
            Public Property qCshCPGroup As String
                Get
                    Return GetValue(Of String)("qCshCPGroup")
                End Get
                Set(ByVal value As String)
                    Me("qCshCPGroup") = value
                End Set
            End Property

            ''' <summary>
            ''' String, one of the four investment-type columns.
            ''' </summary>
            Public Property qCshInvType As String
                Get
                    Return GetValue(Of String)("qCshInvType")
                End Get
                Set(ByVal value As String)
                    Me("qCshInvType") = value
                End Set
            End Property

            ''' <summary>
            ''' String, set independently of qInvType.
            ''' </summary>
            Public Property qEqtInvType As String
                Get
                    Return GetValue(Of String)("qEqtInvType")
                End Get
                Set(ByVal value As String)
                    Me("qEqtInvType") = value
                End Set
            End Property

            ''' <summary>
            ''' String. The tagging, tax payer and group assignment tables also declare a qFundCode
            ''' column, but nothing here links their rows.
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
            ''' String code.
            ''' </summary>
            Public Property qFundType As String
                Get
                    Return GetValue(Of String)("qFundType")
                End Get
                Set(ByVal value As String)
                    Me("qFundType") = value
                End Set
            End Property

            ''' <summary>
            ''' String, whereas qIndexBenchmarkPlus is Double.
            ''' </summary>
            Public Property qIndexBenchmark As String
                Get
                    Return GetValue(Of String)("qIndexBenchmark")
                End Get
                Set(ByVal value As String)
                    Me("qIndexBenchmark") = value
                End Set
            End Property

            ''' <summary>
            ''' Double despite sharing the qIndexBenchmark prefix with a String column.
            ''' </summary>
            Public Property qIndexBenchmarkPlus As Double
                Get
                    Return GetValue(Of Double)("qIndexBenchmarkPlus")
                End Get
                Set(ByVal value As Double)
                    Me("qIndexBenchmarkPlus") = value
                End Set
            End Property

            ''' <summary>
            ''' String, independent of the three asset-specific investment-type columns.
            ''' </summary>
            Public Property qInvType As String
                Get
                    Return GetValue(Of String)("qInvType")
                End Get
                Set(ByVal value As String)
                    Me("qInvType") = value
                End Set
            End Property

            ''' <summary>
            ''' String code.
            ''' </summary>
            Public Property qManagerCode As String
                Get
                    Return GetValue(Of String)("qManagerCode")
                End Get
                Set(ByVal value As String)
                    Me("qManagerCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String code.
            ''' </summary>
            Public Property qModalCode As String
                Get
                    Return GetValue(Of String)("qModalCode")
                End Get
                Set(ByVal value As String)
                    Me("qModalCode") = value
                End Set
            End Property

            ''' <summary>
            ''' String, not checked against qCountry.
            ''' </summary>
            Public Property qState As String
                Get
                    Return GetValue(Of String)("qState")
                End Get
                Set(ByVal value As String)
                    Me("qState") = value
                End Set
            End Property

            ''' <summary>
            ''' The final property: like the rest, it reads through GetValue(Of String) and writes
            ''' through the indexer under its own name.
            ''' </summary>
            Public Property qStrategyCode As String
                Get
                    Return GetValue(Of String)("qStrategyCode")
                End Get
                Set(ByVal value As String)
                    Me("qStrategyCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
