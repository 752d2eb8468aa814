' Stand-in for the BoLonApplicationMstSdf table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        ''' <summary>
        ''' Table of 28 columns, each with a same-named typed property on BoLonApplicationMstSdfRow.
        ''' DateTime columns surface as Date properties and Int32 columns as Integer, which are the
        ''' same CLR types.
        ''' </summary>
        Public Class BoLonApplicationMstSdfDataTable
            Inherits FendarenDataTable(Of BoLonApplicationMstSdfRow)

            Public Sub New()
                ' Column names and types follow the table name in pairs. Eight columns are
                ' DateTime, four Decimal, three Int32 and thirteen String. Period, term and
                ' frequency fields such as AmortPeriod, LoanTerm and PymtFreq are Strings, not
                ' numbers.
                MyBase.New("BoLonApplicationMstSdf", "AmortPeriod", GetType(String), "AuthorizedAmt", GetType(Decimal), "CommencementDate", GetType(DateTime), "ConstEndDate", GetType(DateTime), "FirstPymtDate", GetType(DateTime), "IntAccrualDate", GetType(DateTime), "IntCmpdFreq", GetType(String), "IntPlus", GetType(Decimal), "IntRate", GetType(Decimal), "IntType", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LastPymtDate", GetType(DateTime), "LoanCallable", GetType(Int32), "LoanKind", GetType(String), "LoanName", GetType(String), "LoanNature", GetType(String), "LoanStructure", GetType(String), "LoanTerm", GetType(String), "LoanType", GetType(String), "MaturityDate", GetType(DateTime), "NextPymtDate", GetType(DateTime), "OtherTerms", GetType(String), "PymtAmt", GetType(Decimal), "PymtFreq", GetType(String), "PymtStructure", GetType(Int32), "qBenchmarkCode", GetType(String), "qLoanAccCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns the base NewRow result cast to BoLonApplicationMstSdfRow; this method does
            ''' not place the row in the table, and CType throws if the base hands back a different
            ''' class.
            ''' </summary>
            Public Function NewBoLonApplicationMstSdfRow() As BoLonApplicationMstSdfRow
                Return CType(NewRow(), BoLonApplicationMstSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed accessors for one row: reads go through GetValue(Of T) and writes through the
        ''' name-keyed default indexer, with no validation or cross-field checks in any setter.
        ''' </summary>
        Public Class BoLonApplicationMstSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction in this assembly; elsewhere rows come from
            ''' NewBoLonApplicationMstSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AmortPeriod is stored as text, so any arithmetic on the period requires parsing it
            ''' first.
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
            ''' AuthorizedAmt and PymtAmt are independent Decimal columns; no setter here checks one
            ''' against the other.
            ''' </summary>
            Public Property AuthorizedAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("AuthorizedAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("AuthorizedAmt") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is VB's name for DateTime. Because it is a value type, assigning Nothing stores
            ''' DateTime.MinValue rather than leaving the cell empty.
            ''' </summary>
            Public Property CommencementDate As Date
                Get
                    Return GetValue(Of Date)("CommencementDate")
                End Get
                Set(ByVal value As Date)
                    Me("CommencementDate") = value
                End Set
            End Property

            Public Property ConstEndDate As Date
                Get
                    Return GetValue(Of Date)("ConstEndDate")
                End Get
                Set(ByVal value As Date)
                    Me("ConstEndDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Nothing here orders the payment dates: FirstPymtDate, NextPymtDate and LastPymtDate
            ''' may be set to any values, including ones after MaturityDate.
            ''' </summary>
            Public Property FirstPymtDate As Date
                Get
                    Return GetValue(Of Date)("FirstPymtDate")
                End Get
                Set(ByVal value As Date)
                    Me("FirstPymtDate") = value
                End Set
            End Property

            Public Property IntAccrualDate As Date
                Get
                    Return GetValue(Of Date)("IntAccrualDate")
                End Get
                Set(ByVal value As Date)
                    Me("IntAccrualDate") = value
                End Set
            End Property

            ''' <summary>
            ''' IntCmpdFreq and PymtFreq are both Strings, and nothing here requires them to agree.
            ''' </summary>
            Public Property IntCmpdFreq As String
                Get
                    Return GetValue(Of String)("IntCmpdFreq")
                End Get
                Set(ByVal value As String)
                    Me("IntCmpdFreq") = value
                End Set
            End Property

            ''' <summary>
            ''' IntPlus and IntRate are separate Decimal columns; no code here adds them or computes
            ''' a combined rate from them.
            ''' </summary>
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

            ''' <summary>
            ''' IntType is an Int32 column read as Integer; the setter accepts any Int32 value and
            ''' checks no range.
            ''' </summary>
            Public Property IntType As Integer
                Get
                    Return GetValue(Of Integer)("IntType")
                End Get
                Set(ByVal value As Integer)
                    Me("IntType") = value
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
            ''' KeyInDate changes only when a caller assigns it; this class does not fill it or
            ''' KeyInBy automatically.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LastPymtDate As Date
                Get
                    Return GetValue(Of Date)("LastPymtDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastPymtDate") = value
                End Set
            End Property

            ''' <summary>
            ''' LoanCallable is an Integer column, not Boolean, so callers write a number; the
            ''' setter accepts any Int32.
            ''' </summary>
            Public Property LoanCallable As Integer
                Get
                    Return GetValue(Of Integer)("LoanCallable")
                End Get
                Set(ByVal value As Integer)
                    Me("LoanCallable") = value
                End Set
            End Property

            ''' <summary>
            ''' LoanKind, LoanNature, LoanStructure and LoanType are four separate String columns;
            ''' the row neither restricts their values nor relates them.
            ''' </summary>
            Public Property LoanKind As String
                Get
                    Return GetValue(Of String)("LoanKind")
                End Get
                Set(ByVal value As String)
                    Me("LoanKind") = value
                End Set
            End Property

            Public Property LoanName As String
                Get
                    Return GetValue(Of String)("LoanName")
                End Get
                Set(ByVal value As String)
                    Me("LoanName") = value
                End Set
            End Property

            Public Property LoanNature As String
                Get
                    Return GetValue(Of String)("LoanNature")
                End Get
                Set(ByVal value As String)
                    Me("LoanNature") = value
                End Set
            End Property

            Public Property LoanStructure As String
                Get
                    Return GetValue(Of String)("LoanStructure")
                End Get
                Set(ByVal value As String)
                    Me("LoanStructure") = value
                End Set
            End Property

            ''' <summary>
            ''' LoanTerm is a String, so comparing two terms with &lt; compares text: "12" sorts
            ''' before "6".
            ''' </summary>
            Public Property LoanTerm As String
                Get
                    Return GetValue(Of String)("LoanTerm")
                End Get
                Set(ByVal value As String)
                    Me("LoanTerm") = value
                End Set
            End Property

            Public Property LoanType As String
                Get
                    Return GetValue(Of String)("LoanType")
                End Get
                Set(ByVal value As String)
                    Me("LoanType") = value
                End Set
            End Property

            ''' <summary>
            ''' MaturityDate is a DateTime column; a stored DateTime.MinValue cannot be told apart
            ''' from one that came from assigning Nothing to this property.
            ''' </summary>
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

            Public Property OtherTerms As String
                Get
                    Return GetValue(Of String)("OtherTerms")
                End Get
                Set(ByVal value As String)
                    Me("OtherTerms") = value
                End Set
            End Property

            ''' <summary>
            ''' PymtAmt is not derived from AuthorizedAmt, IntRate or PymtFreq here; it holds
            ''' whatever the caller sets.
            ''' </summary>
            Public Property PymtAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("PymtAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("PymtAmt") = value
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

            ''' <summary>
            ''' PymtStructure, like IntType and LoanCallable, is Int32 in the table and Integer on
            ''' the row; these are the same type, so no conversion occurs.
            ''' </summary>
            Public Property PymtStructure As Integer
                Get
                    Return GetValue(Of Integer)("PymtStructure")
                End Get
                Set(ByVal value As Integer)
                    Me("PymtStructure") = value
                End Set
            End Property

            ''' <summary>
            ''' qBenchmarkCode is a free String with no format check.
            ''' </summary>
            Public Property qBenchmarkCode As String
                Get
                    Return GetValue(Of String)("qBenchmarkCode")
                End Get
                Set(ByVal value As String)
                    Me("qBenchmarkCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qLoanAccCode is the last of the 28 columns; like the other Strings, assigning
            ''' Nothing passes Nothing to the indexer instead of an empty string.
            ''' </summary>
            Public Property qLoanAccCode As String
                Get
                    Return GetValue(Of String)("qLoanAccCode")
                End Get
                Set(ByVal value As String)
                    Me("qLoanAccCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
