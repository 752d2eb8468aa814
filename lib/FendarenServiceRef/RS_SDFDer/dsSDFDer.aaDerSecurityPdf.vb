' Stand-in for the aaDerSecurityPdf table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class aaDerSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaDerSecurityPdfRow)

            Public Sub New()
                ' Sixteen name/type pairs. Basis is Int32, and GuaranteedEndDate, IssueDate and
                ' MaturityDate are DateTime. The other twelve columns are String, and no primary
                ' key is set.
                MyBase.New("aaDerSecurityPdf", "Basis", GetType(Int32), "DerDescription", GetType(String), "dtLCD", GetType(String), "dtNCD", GetType(String), "fIntRate", GetType(String), "fPriceMultiple", GetType(String), "GuaranteedEndDate", GetType(DateTime), "iCalcMethod", GetType(String), "iFrecuency", GetType(String), "IssueDate", GetType(DateTime), "iTotalObsPeriod", GetType(String), "MaturityDate", GetType(DateTime), "qCPCode", GetType(String), "qCurrencyPair", GetType(String), "qDerType", GetType(String), "vaOptType_PutCall", GetType(String))
            End Sub

            ''' <summary>
            ''' AddDerSecurity sends this table type and GetDerSecurityByStockCode returns it, so
            ''' rows built here go out in the same shape that lookup brings back.
            ''' </summary>
            Public Function NewaaDerSecurityPdfRow() As aaDerSecurityPdfRow
                Return CType(NewRow(), aaDerSecurityPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each of the sixteen columns has a typed property, and every property reads and writes
        ''' through its column name.
        ''' </summary>
        Public Class aaDerSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Basis is the only Integer column, so the property type and the Int32 column type
            ''' match exactly.
            ''' </summary>
            Public Property Basis As Integer
                Get
                    Return GetValue(Of Integer)("Basis")
                End Get
                Set(ByVal value As Integer)
                    Me("Basis") = value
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

            ''' <summary>
            ''' dtLCD and dtNCD are String columns, so callers format and parse the stored text
            ''' themselves.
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

            ''' <summary>
            ''' fIntRate and fPriceMultiple hold text, so any arithmetic needs a parse, and the
            ''' parse can fail on empty or malformed values.
            ''' </summary>
            Public Property fIntRate As String
                Get
                    Return GetValue(Of String)("fIntRate")
                End Get
                Set(ByVal value As String)
                    Me("fIntRate") = value
                End Set
            End Property

            Public Property fPriceMultiple As String
                Get
                    Return GetValue(Of String)("fPriceMultiple")
                End Get
                Set(ByVal value As String)
                    Me("fPriceMultiple") = value
                End Set
            End Property

            ''' <summary>
            ''' GuaranteedEndDate, IssueDate and MaturityDate are the table's DateTime columns.
            ''' Nothing here checks their order against each other.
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
            ''' iCalcMethod, iFrecuency and iTotalObsPeriod are String columns and compare as text,
            ''' so "01" and "1" count as different values.
            ''' </summary>
            Public Property iCalcMethod As String
                Get
                    Return GetValue(Of String)("iCalcMethod")
                End Get
                Set(ByVal value As String)
                    Me("iCalcMethod") = value
                End Set
            End Property

            ''' <summary>
            ''' The name is spelled iFrecuency in both the column list and the property, so any code
            ''' reaching it by name must use that spelling.
            ''' </summary>
            Public Property iFrecuency As String
                Get
                    Return GetValue(Of String)("iFrecuency")
                End Get
                Set(ByVal value As String)
                    Me("iFrecuency") = value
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

            ''' <summary>
            ''' A Date assigned here is stored as a DateTime with its time part intact.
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
            ''' qCPCode, qCurrencyPair and qDerType are plain String columns with no key or lookup
            ''' declared on them in this table.
            ''' </summary>
            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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

            Public Property qDerType As String
                Get
                    Return GetValue(Of String)("qDerType")
                End Get
                Set(ByVal value As String)
                    Me("qDerType") = value
                End Set
            End Property

            ''' <summary>
            ''' vaOptType_PutCall is stored as free text, and the setter enforces no set of allowed
            ''' values.
            ''' </summary>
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
