' Stand-in for the pvaaDerSecurityPDFSelect table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class pvaaDerSecurityPDFSelectDataTable
            Inherits FendarenDataTable(Of pvaaDerSecurityPDFSelectRow)

            Public Sub New()
                ' The first argument is the table name and the rest alternate column name then
                ' column type, in case-insensitive alphabetical order, the same order the row
                ' properties follow. Each name must match, character for character, the literal
                ' that a row property reads and writes, and each type must match that property's
                ' type. For example, fIntRate is GetType(Decimal) here and Decimal on the row, so
                ' its getter asks for Decimal.
                MyBase.New("pvaaDerSecurityPDFSelect", "Basis", GetType(String), "ComplianceAssetClass", GetType(String), "DerDescription", GetType(String), "Description", GetType(String), "dtLCD", GetType(String), "dtNCD", GetType(String), "Exchange", GetType(String), "fIntRate", GetType(Decimal), "fPriceMultiple", GetType(Decimal), "fStrikePrice", GetType(Decimal), "GuaranteedEndDate", GetType(DateTime), "iContractMultiple", GetType(String), "IDSource", GetType(String), "iFrecuency", GetType(String), "iMaxContractLimit", GetType(String), "Inactive", GetType(Int32), "ISINCode", GetType(String), "IslamicFlag", GetType(Int32), "IssueDate", GetType(DateTime), "iTotalObsPeriod", GetType(String), "ListedFlag", GetType(Int32), "MaturityDate", GetType(DateTime), "mnBackMthDep", GetType(String), "mnClearingFee", GetType(Decimal), "mnSpotMthDep", GetType(String), "mnSpreadDep", GetType(String), "qAssetAccType", GetType(String), "qAssetClass", GetType(String), "qCommAssetClass", GetType(String), "qCountryID", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String), "qCurrencyPair", GetType(String), "qDerLink", GetType(String), "qDerType", GetType(String), "qFloatCurrency", GetType(String), "qIssuerCode", GetType(String), "qStockCode", GetType(String), "RebatableFlag", GetType(Boolean), "RebateFeeRate", GetType(Decimal), "StockCurrency", GetType(String), "StockCycle", GetType(String), "StockName", GetType(String), "vaFloatIndex", GetType(String), "vaLinkedAsset", GetType(String), "vaOptType_AE", GetType(String), "vaOptType_PutCall", GetType(String))
            End Sub

            ''' <summary>
            ''' The row from NewRow is cast with CType, which throws InvalidCastException if the
            ''' base ever builds a different row class. For that reason the table's generic argument
            ''' and this row class must stay paired.
            ''' </summary>
            Public Function NewpvaaDerSecurityPDFSelectRow() As pvaaDerSecurityPDFSelectRow
                Return CType(NewRow(), pvaaDerSecurityPDFSelectRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row over the columns declared above. Every property reads with GetValue(Of T) and
        ''' writes through the row's string-keyed indexer, using the same column name as a literal
        ''' in both. Renaming a column therefore means editing the table constructor and both
        ''' strings in the property, and the compiler does not check any of them.
        ''' </summary>
        Public Class pvaaDerSecurityPDFSelectRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside this assembly cannot create rows
            ''' directly. DataRowBuilder has no public constructor, so rows come from the table's
            ''' row factory rather than from callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The type argument given to GetValue in each getter is the only place the expected
            ''' column type is restated. It has to agree with the GetType given for the same name in
            ''' the table constructor.
            ''' </summary>
            Public Property Basis As String
                Get
                    Return GetValue(Of String)("Basis")
                End Get
                Set(ByVal value As String)
                    Me("Basis") = value
                End Set
            End Property

            Public Property ComplianceAssetClass As String
                Get
                    Return GetValue(Of String)("ComplianceAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("ComplianceAssetClass") = value
                End Set
            End Property

            Public Property DerDescription As String
                Get
                    Return GetValue(Of String)("DerDescription")
                End Get
                Set(ByVal value As String)
                    Me("DerDescription") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' dtLCD, and dtNCD below, are String columns despite their prefix, so callers receive
            ''' text and must parse any date themselves. Making either one a Date means changing
            ''' both the column type and this property.
            ''' </summary>
            Public Property dtLCD As String
                Get
                    Return GetValue(Of String)("dtLCD")
                End Get
                Set(ByVal value As String)
                    Me("dtLCD") = value
                End Set
            End Property

            Public Property dtNCD As String
                Get
                    Return GetValue(Of String)("dtNCD")
                End Get
                Set(ByVal value As String)
                    Me("dtNCD") = value
                End Set
            End Property

            Public Property Exchange As String
                Get
                    Return GetValue(Of String)("Exchange")
                End Get
                Set(ByVal value As String)
                    Me("Exchange") = value
                End Set
            End Property

            ''' <summary>
            ''' fIntRate, fPriceMultiple and fStrikePrice are Decimal columns, matching
            ''' GetType(Decimal) in the table constructor. Unlike the other single-letter prefixes
            ''' in this class, this one does match the stored type.
            ''' </summary>
            Public Property fIntRate As Decimal
                Get
                    Return GetValue(Of Decimal)("fIntRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("fIntRate") = value
                End Set
            End Property

            Public Property fPriceMultiple As Decimal
                Get
                    Return GetValue(Of Decimal)("fPriceMultiple")
                End Get
                Set(ByVal value As Decimal)
                    Me("fPriceMultiple") = value
                End Set
            End Property

            Public Property fStrikePrice As Decimal
                Get
                    Return GetValue(Of Decimal)("fStrikePrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("fStrikePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' This column is declared as GetType(DateTime) and exposed as Date. In Visual Basic,
            ''' Date is System.DateTime, so the two agree, and the same holds for IssueDate and
            ''' MaturityDate.
            ''' </summary>
            Public Property GuaranteedEndDate As Date
                Get
                    Return GetValue(Of Date)("GuaranteedEndDate")
                End Get
                Set(ByVal value As Date)
                    Me("GuaranteedEndDate") = value
                End Set
            End Property

            ''' <summary>
            ''' iContractMultiple, iFrecuency, iMaxContractLimit and iTotalObsPeriod are all String
            ''' columns despite the i prefix. Any arithmetic on them needs a parse first. iFrecuency
            ''' keeps its spelling because the property name and the column literal must stay
            ''' identical.
            ''' </summary>
            Public Property iContractMultiple As String
                Get
                    Return GetValue(Of String)("iContractMultiple")
                End Get
                Set(ByVal value As String)
                    Me("iContractMultiple") = value
                End Set
            End Property

            Public Property IDSource As String
                Get
                    Return GetValue(Of String)("IDSource")
                End Get
                Set(ByVal value As String)
                    Me("IDSource") = value
                End Set
            End Property

            Public Property iFrecuency As String
                Get
                    Return GetValue(Of String)("iFrecuency")
                End Get
                Set(ByVal value As String)
                    Me("iFrecuency") = value
                End Set
            End Property

            Public Property iMaxContractLimit As String
                Get
                    Return GetValue(Of String)("iMaxContractLimit")
                End Get
                Set(ByVal value As String)
                    Me("iMaxContractLimit") = value
                End Set
            End Property

            ''' <summary>
            ''' Inactive is an Int32 column exposed as Integer, not Boolean, so callers compare it
            ''' against numbers. IslamicFlag and ListedFlag work the same way, unlike RebatableFlag,
            ''' which is Boolean.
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
            ''' ISINCode is stored as an unconstrained String. Nothing in this row checks its length
            ''' or format before it is written.
            ''' </summary>
            Public Property ISINCode As String
                Get
                    Return GetValue(Of String)("ISINCode")
                End Get
                Set(ByVal value As String)
                    Me("ISINCode") = value
                End Set
            End Property

            Public Property IslamicFlag As Integer
                Get
                    Return GetValue(Of Integer)("IslamicFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("IslamicFlag") = value
                End Set
            End Property

            Public Property IssueDate As Date
                Get
                    Return GetValue(Of Date)("IssueDate")
                End Get
                Set(ByVal value As Date)
                    Me("IssueDate") = value
                End Set
            End Property

            Public Property iTotalObsPeriod As String
                Get
                    Return GetValue(Of String)("iTotalObsPeriod")
                End Get
                Set(ByVal value As String)
                    Me("iTotalObsPeriod") = value
                End Set
            End Property

            Public Property ListedFlag As Integer
                Get
                    Return GetValue(Of Integer)("ListedFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ListedFlag") = value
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
            ''' mnBackMthDep, mnSpotMthDep and mnSpreadDep are String columns, while mnClearingFee,
            ''' which shares the prefix, is Decimal. The prefix therefore does not tell a maintainer
            ''' the stored type; the constructor's type list does.
            ''' </summary>
            Public Property mnBackMthDep As String
                Get
                    Return GetValue(Of String)("mnBackMthDep")
                End Get
                Set(ByVal value As String)
                    Me("mnBackMthDep") = value
                End Set
            End Property

            Public Property mnClearingFee As Decimal
                Get
                    Return GetValue(Of Decimal)("mnClearingFee")
                End Get
                Set(ByVal value As Decimal)
                    Me("mnClearingFee") = value
                End Set
            End Property

            Public Property mnSpotMthDep As String
                Get
                    Return GetValue(Of String)("mnSpotMthDep")
                End Get
                Set(ByVal value As String)
                    Me("mnSpotMthDep") = value
                End Set
            End Property

            Public Property mnSpreadDep As String
                Get
                    Return GetValue(Of String)("mnSpreadDep")
                End Get
                Set(ByVal value As String)
                    Me("mnSpreadDep") = value
                End Set
            End Property

            ''' <summary>
            ''' Every q-prefixed column in this table, from qAssetAccType through qStockCode, is
            ''' String. Code values pass through unchanged, with no lookup or validation in this
            ''' class.
            ''' </summary>
            Public Property qAssetAccType As String
                Get
                    Return GetValue(Of String)("qAssetAccType")
                End Get
                Set(ByVal value As String)
                    Me("qAssetAccType") = value
                End Set
            End Property

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qCommAssetClass As String
                Get
                    Return GetValue(Of String)("qCommAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qCommAssetClass") = value
                End Set
            End Property

            Public Property qCountryID As String
                Get
                    Return GetValue(Of String)("qCountryID")
                End Get
                Set(ByVal value As String)
                    Me("qCountryID") = value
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

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property qCurrencyPair As String
                Get
                    Return GetValue(Of String)("qCurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyPair") = value
                End Set
            End Property

            Public Property qDerLink As String
                Get
                    Return GetValue(Of String)("qDerLink")
                End Get
                Set(ByVal value As String)
                    Me("qDerLink") = value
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

            Public Property qFloatCurrency As String
                Get
                    Return GetValue(Of String)("qFloatCurrency")
                End Get
                Set(ByVal value As String)
                    Me("qFloatCurrency") = value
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

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' RebatableFlag is the only Boolean column in this table, so its getter asks GetValue
            ''' for Boolean. The other flag-named columns are Integer.
            ''' </summary>
            Public Property RebatableFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("RebatableFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("RebatableFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' RebateFeeRate is Decimal, declared GetType(Decimal) in the table, so any fractional
            ''' rate is held as a Decimal rather than as text.
            ''' </summary>
            Public Property RebateFeeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("RebateFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("RebateFeeRate") = value
                End Set
            End Property

            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockCycle As String
                Get
                    Return GetValue(Of String)("StockCycle")
                End Get
                Set(ByVal value As String)
                    Me("StockCycle") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property

            ''' <summary>
            ''' The va-prefixed columns, from vaFloatIndex through vaOptType_PutCall, are all
            ''' String. The underscores in vaOptType_AE and vaOptType_PutCall are part of the column
            ''' names and must appear exactly in both the getter and setter literals.
            ''' </summary>
            Public Property vaFloatIndex As String
                Get
                    Return GetValue(Of String)("vaFloatIndex")
                End Get
                Set(ByVal value As String)
                    Me("vaFloatIndex") = value
                End Set
            End Property

            Public Property vaLinkedAsset As String
                Get
                    Return GetValue(Of String)("vaLinkedAsset")
                End Get
                Set(ByVal value As String)
                    Me("vaLinkedAsset") = value
                End Set
            End Property

            Public Property vaOptType_AE As String
                Get
                    Return GetValue(Of String)("vaOptType_AE")
                End Get
                Set(ByVal value As String)
                    Me("vaOptType_AE") = value
                End Set
            End Property

            Public Property vaOptType_PutCall As String
                Get
                    Return GetValue(Of String)("vaOptType_PutCall")
                End Get
                Set(ByVal value As String)
                    Me("vaOptType_PutCall") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
