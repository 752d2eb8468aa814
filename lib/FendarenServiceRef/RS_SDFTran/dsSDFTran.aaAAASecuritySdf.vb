' Stand-in for the aaAAASecuritySdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for aaAAASecuritySdf, nested in dsSDFTran and parameterised with
        ''' aaAAASecuritySdfRow.
        ''' </summary>
        Public Class aaAAASecuritySdfDataTable
            Inherits FendarenDataTable(Of aaAAASecuritySdfRow)

            Public Sub New()
                ' Thirty-one name and Type pairs follow the table name, and aaAAASecuritySdfRow
                ' has one property for each of them. The types are mixed: Double for IssuedSize,
                ' Decimal for RebateFeeRate, Boolean only for RebatableFlag, and Int32 for the
                ' other flag-like columns.
                MyBase.New("aaAAASecuritySdf", "StockName", GetType(String), "StockCurrency", GetType(String), "Description", GetType(String), "IssuedSize", GetType(Double), "qIssuerCode", GetType(String), "qCountryID", GetType(String), "ISINCode", GetType(String), "qKLSESector", GetType(String), "qIntSector", GetType(Int32), "ValMethod", GetType(String), "qStockCode", GetType(String), "qEqtLink", GetType(String), "qBndLink", GetType(String), "qCshLink", GetType(String), "qDerLink", GetType(String), "qUTFLink", GetType(String), "qAssetClass", GetType(String), "ComplianceAssetClass", GetType(String), "qCommAssetClass", GetType(String), "qProductType", GetType(String), "qAssetAccType", GetType(String), "Inactive", GetType(Int32), "StockCycle", GetType(Int32), "LowCostMV", GetType(Int32), "ListedFlag", GetType(Int32), "IslamicFlag", GetType(Int32), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "RebatableFlag", GetType(Boolean), "RebateFeeRate", GetType(Decimal), "IDSource", GetType(Int32))
            End Sub

            ''' <summary>
            ''' Same pattern as the other tables: CType throws if the base yields another row type,
            ''' and the row is created but not added.
            ''' </summary>
            Public Function NewaaAAASecuritySdfRow() As aaAAASecuritySdfRow
                Return CType(NewRow(), aaAAASecuritySdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row whose properties follow ordinal name order, with the q-prefixed columns last.
        ''' Reads go through GetValue(Of T) and writes through the string indexer, both keyed by the
        ''' column names given to the table constructor.
        ''' </summary>
        Public Class aaAAASecuritySdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ComplianceAssetClass As String
                Get
                    Return GetValue(Of String)("ComplianceAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("ComplianceAssetClass") = value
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
            ''' IDSource is an Int32 column, so the property is Integer.
            ''' </summary>
            Public Property IDSource As Integer
                Get
                    Return GetValue(Of Integer)("IDSource")
                End Get
                Set(ByVal value As Integer)
                    Me("IDSource") = value
                End Set
            End Property

            Public Property ISINCode As String
                Get
                    Return GetValue(Of String)("ISINCode")
                End Get
                Set(ByVal value As String)
                    Me("ISINCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Inactive is an Integer rather than a Boolean. A Boolean converted with CInt becomes
            ''' -1 for True, so a caller that compares against 1 would miss such rows.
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
            ''' Same Integer treatment as Inactive; no range is applied on set.
            ''' </summary>
            Public Property IslamicFlag As Integer
                Get
                    Return GetValue(Of Integer)("IslamicFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("IslamicFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Double is binary floating point, so a decimal fraction such as 0.1 is held only
            ''' approximately. The Decimal RebateFeeRate keeps such fractions exact.
            ''' </summary>
            Public Property IssuedSize As Double
                Get
                    Return GetValue(Of Double)("IssuedSize")
                End Get
                Set(ByVal value As Double)
                    Me("IssuedSize") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate pair up the same way in aaAAAStrategyStockSdf.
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
            ''' Date maps to the DateTime column type, so no conversion happens on set.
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
            ''' ListedFlag, LowCostMV and StockCycle are also Int32 columns; the -1 result for a
            ''' converted True applies to each.
            ''' </summary>
            Public Property ListedFlag As Integer
                Get
                    Return GetValue(Of Integer)("ListedFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ListedFlag") = value
                End Set
            End Property

            Public Property LowCostMV As Integer
                Get
                    Return GetValue(Of Integer)("LowCostMV")
                End Get
                Set(ByVal value As Integer)
                    Me("LowCostMV") = value
                End Set
            End Property

            ''' <summary>
            ''' The only Boolean column in this table, so only True or False can be written through
            ''' this setter.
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
            ''' A Decimal column, so a rate such as 0.0125 is stored exactly. No range check is made
            ''' on set.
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

            Public Property StockCycle As Integer
                Get
                    Return GetValue(Of Integer)("StockCycle")
                End Get
                Set(ByVal value As Integer)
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
            ''' ValMethod is stored as free text, and the setter does not restrict its values.
            ''' </summary>
            Public Property ValMethod As String
                Get
                    Return GetValue(Of String)("ValMethod")
                End Get
                Set(ByVal value As String)
                    Me("ValMethod") = value
                End Set
            End Property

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

            ''' <summary>
            ''' qBndLink, qCshLink, qDerLink, qEqtLink and qUTFLink are all String columns with the
            ''' same read and write pattern.
            ''' </summary>
            Public Property qBndLink As String
                Get
                    Return GetValue(Of String)("qBndLink")
                End Get
                Set(ByVal value As String)
                    Me("qBndLink") = value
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

            ''' <summary>
            ''' The same column name and String type appear in aaAAATaxPayerSdf.
            ''' </summary>
            Public Property qCountryID As String
                Get
                    Return GetValue(Of String)("qCountryID")
                End Get
                Set(ByVal value As String)
                    Me("qCountryID") = value
                End Set
            End Property

            Public Property qCshLink As String
                Get
                    Return GetValue(Of String)("qCshLink")
                End Get
                Set(ByVal value As String)
                    Me("qCshLink") = value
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

            Public Property qEqtLink As String
                Get
                    Return GetValue(Of String)("qEqtLink")
                End Get
                Set(ByVal value As String)
                    Me("qEqtLink") = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the String qKLSESector, qIntSector is an Int32 column, so a code held as text
            ''' must be converted to Integer before it is assigned.
            ''' </summary>
            Public Property qIntSector As Integer
                Get
                    Return GetValue(Of Integer)("qIntSector")
                End Get
                Set(ByVal value As Integer)
                    Me("qIntSector") = value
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

            Public Property qKLSESector As String
                Get
                    Return GetValue(Of String)("qKLSESector")
                End Get
                Set(ByVal value As String)
                    Me("qKLSESector") = value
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

            ''' <summary>
            ''' Same column name and String type as qStockCode in aaAAAStrategyStockSdf.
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
            ''' The literal keeps the exact casing of the column name qUTFLink.
            ''' </summary>
            Public Property qUTFLink As String
                Get
                    Return GetValue(Of String)("qUTFLink")
                End Get
                Set(ByVal value As String)
                    Me("qUTFLink") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
