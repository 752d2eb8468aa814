' Stand-in for the pvBoLonApplicationMstSdf table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        Public Class pvBoLonApplicationMstSdfDataTable
            Inherits FendarenDataTable(Of pvBoLonApplicationMstSdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate column name and column type,
                ' giving 14 pairs. Each name must match the string that a row property below
                ' passes to GetValue and to the indexer, letter for letter. An odd argument count
                ' after the name would break the pairing.
                MyBase.New("pvBoLonApplicationMstSdf", "AmortPeriod", GetType(String), "AuthorizedAmt", GetType(Decimal), "IntCmpdFreq", GetType(String), "IntPlus", GetType(Decimal), "IntRate", GetType(Decimal), "IntType", GetType(String), "LastPymtDate", GetType(DateTime), "MaturityDate", GetType(DateTime), "NextPymtDate", GetType(DateTime), "PymtFreq", GetType(String), "PymtStructure", GetType(String), "qBenchmarkCode", GetType(String), "qBorrowerCode", GetType(String), "qCurrencyCode", GetType(String))
            End Sub

            Public Function NewpvBoLonApplicationMstSdfRow() As pvBoLonApplicationMstSdfRow
                ' NewRow builds the row through the table, so it comes back as the base row type.
                ' CType narrows it to the typed row and throws InvalidCastException if the base
                ' produced any other row class. The new row still has to be added to Rows before
                ' it belongs to the table.
                Return CType(NewRow(), pvBoLonApplicationMstSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Exposes each of the 14 columns declared by the table constructor as one typed property.
        ''' </summary>
        Public Class pvBoLonApplicationMstSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and needs a DataRowBuilder, which only the System.Data
            ''' table machinery hands out. Code outside this assembly therefore gets rows from
            ''' NewpvBoLonApplicationMstSdfRow rather than by New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property follows one pattern: the getter reads through GetValue(Of T) by
            ''' column name, and the setter writes through the row's string indexer. Renaming a
            ''' property leaves the column alone, but changing its string detaches it from the
            ''' column declared in the constructor.
            ''' </summary>
            Public Property AmortPeriod As String
                Get
                    Return GetValue(Of String)("AmortPeriod")
                End Get
                Set(ByVal value As String)
                    Me("AmortPeriod") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal here agrees with GetType(Decimal) in the constructor. The property type and
            ''' the declared column type have to stay aligned, because this code hands the value to
            ''' the column as is.
            ''' </summary>
            Public Property AuthorizedAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("AuthorizedAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("AuthorizedAmt") = value
                End Set
            End Property

            Public Property IntCmpdFreq As String
                Get
                    Return GetValue(Of String)("IntCmpdFreq")
                End Get
                Set(ByVal value As String)
                    Me("IntCmpdFreq") = value
                End Set
            End Property

            Public Property IntPlus As Decimal
                Get
                    Return GetValue(Of Decimal)("IntPlus")
                End Get
                Set(ByVal value As Decimal)
                    Me("IntPlus") = value
                End Set
            End Property

            Public Property IntRate As Decimal
                Get
                    Return GetValue(Of Decimal)("IntRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("IntRate") = value
                End Set
            End Property

            Public Property IntType As String
                Get
                    Return GetValue(Of String)("IntType")
                End Get
                Set(ByVal value As String)
                    Me("IntType") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is VB's name for System.DateTime, so this property agrees with its
            ''' GetType(DateTime) column. The same holds for MaturityDate and NextPymtDate below.
            ''' </summary>
            Public Property LastPymtDate As Date
                Get
                    Return GetValue(Of Date)("LastPymtDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastPymtDate") = value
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

            Public Property NextPymtDate As Date
                Get
                    Return GetValue(Of Date)("NextPymtDate")
                End Get
                Set(ByVal value As Date)
                    Me("NextPymtDate") = value
                End Set
            End Property

            Public Property PymtFreq As String
                Get
                    Return GetValue(Of String)("PymtFreq")
                End Get
                Set(ByVal value As String)
                    Me("PymtFreq") = value
                End Set
            End Property

            Public Property PymtStructure As String
                Get
                    Return GetValue(Of String)("PymtStructure")
                End Get
                Set(ByVal value As String)
                    Me("PymtStructure") = value
                End Set
            End Property

            Public Property qBenchmarkCode As String
                Get
                    Return GetValue(Of String)("qBenchmarkCode")
                End Get
                Set(ByVal value As String)
                    Me("qBenchmarkCode") = value
                End Set
            End Property

            Public Property qBorrowerCode As String
                Get
                    Return GetValue(Of String)("qBorrowerCode")
                End Get
                Set(ByVal value As String)
                    Me("qBorrowerCode") = value
                End Set
            End Property

            ''' <summary>
            ''' This is the last column declared in the constructor, so each of the 14 columns now
            ''' has exactly one property.
            ''' </summary>
            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
