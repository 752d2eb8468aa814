' Stand-in for the pvaaCshSecurityPdfSelect table of the typed dataset dsSDFCash (RS_SDFCash service reference).
Namespace RS_SDFCash
    Partial Public Class dsSDFCash

        ''' <summary>
        ''' Typed table of 23 columns: sixteen String, four Int32, one Boolean and two Decimal. Each
        ''' column is exposed as a row property named and typed like the column.
        ''' </summary>
        Public Class pvaaCshSecurityPdfSelectDataTable
            Inherits FendarenDataTable(Of pvaaCshSecurityPdfSelectRow)

            Public Sub New()
                ' Names and types come in pairs, listed alphabetically without regard to case, and
                ' the row properties follow the same order. Inactive, IslamicFlag, ListedFlag and
                ' ForeignBnk are Int32, while RebatableFlag is Boolean. Code that tests the first
                ' four must compare them as numbers, not as True or False. A column added here
                ' needs both its name and its type and a property using the identical name string.
                MyBase.New("pvaaCshSecurityPdfSelect", "Basis", GetType(String), "ComplianceAssetClass", GetType(String), "Description", GetType(String), "ForeignBnk", GetType(Int32), "IDSource", GetType(String), "Inactive", GetType(Int32), "ISINCode", GetType(String), "IslamicFlag", GetType(Int32), "ListedFlag", GetType(Int32), "qAssetAccType", GetType(String), "qAssetClass", GetType(String), "qCommAssetClass", GetType(String), "qCountryID", GetType(String), "qCPCode", GetType(String), "qCshType", GetType(String), "qStockCode", GetType(String), "RebatableFlag", GetType(Boolean), "RebateFeeRate", GetType(Decimal), "StockCurrency", GetType(String), "StockCycle", GetType(String), "StockName", GetType(String), "UpfrontRate", GetType(Decimal), "WithHoldingTax", GetType(String))
            End Sub

            ''' <summary>
            ''' The cast holds only while NewRow produces pvaaCshSecurityPdfSelectRow objects; a
            ''' mismatch throws InvalidCastException.
            ''' </summary>
            Public Function NewpvaaCshSecurityPdfSelectRow() As pvaaCshSecurityPdfSelectRow
                Return CType(NewRow(), pvaaCshSecurityPdfSelectRow)
            End Function
        End Class

        Public Class pvaaCshSecurityPdfSelectRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so rows come from the table's factory method rather than being built outside
            ''' this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Basis As String
                Get
                    ' String getters ask GetValue for a String, matching the GetType(String) given
                    ' for the column in the constructor.
                    Return GetValue(Of String)("Basis")
                End Get
                Set(ByVal value As String)
                    ' Writes through the row's default indexer by the literal column name, so a
                    ' misspelt name surfaces only when the setter runs.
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

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            ''' <summary>
            ''' Integer is the VB name for Int32, so this property's type matches the column type
            ''' declared in the constructor.
            ''' </summary>
            Public Property ForeignBnk As Integer
                Get
                    Return GetValue(Of Integer)("ForeignBnk")
                End Get
                Set(ByVal value As Integer)
                    ' Assigning Nothing to this Integer property stores 0 rather than an empty
                    ' cell, because VB converts Nothing to the value type before the setter runs.
                    Me("ForeignBnk") = value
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

            Public Property Inactive As Integer
                Get
                    ' Reads as Integer, the same type as the column, like ForeignBnk, IslamicFlag
                    ' and ListedFlag.
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    Me("Inactive") = value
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

            Public Property IslamicFlag As Integer
                Get
                    ' An Int32 column, unlike the Boolean RebatableFlag, so it holds any integer
                    ' and not just two states.
                    Return GetValue(Of Integer)("IslamicFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("IslamicFlag") = value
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

            ''' <summary>
            ''' String, like the qCountryID columns of the currency and company tables, so values
            ''' from those tables can be compared with it without conversion.
            ''' </summary>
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

            Public Property qCshType As String
                Get
                    ' Same name and String type as the qCshType column of aaCshTypeSdf, so a row
                    ' here can be matched to that table's rows by direct string comparison.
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

            ''' <summary>
            ''' The only Boolean column here; assigning Nothing to the setter stores False.
            ''' </summary>
            Public Property RebatableFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("RebatableFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("RebatableFlag") = value
                End Set
            End Property

            Public Property RebateFeeRate As Decimal
                Get
                    ' Decimal keeps base-10 digits exactly. A rate of 0.1 is stored as exactly
                    ' 0.1, not the nearest binary fraction a Double would hold.
                    Return GetValue(Of Decimal)("RebateFeeRate")
                End Get
                Set(ByVal value As Decimal)
                    ' Nothing assigned here becomes 0D, so zero and an unset rate cannot be told
                    ' apart through this property.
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

            Public Property UpfrontRate As Decimal
                Get
                    ' Same Decimal type as RebateFeeRate, so the two rates combine in arithmetic
                    ' without conversion or rounding.
                    Return GetValue(Of Decimal)("UpfrontRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("UpfrontRate") = value
                End Set
            End Property

            Public Property WithHoldingTax As String
                Get
                    Return GetValue(Of String)("WithHoldingTax")
                End Get
                Set(ByVal value As String)
                    ' The last column in the constructor list; it is a String, although its
                    ' neighbours RebateFeeRate and UpfrontRate are Decimal.
                    Me("WithHoldingTax") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
