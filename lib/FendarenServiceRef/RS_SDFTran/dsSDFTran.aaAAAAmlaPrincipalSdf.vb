' Stand-in for the aaAAAAmlaPrincipalSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table whose columns cover personal, mailing, employer, corporate and contact
        ''' details of a principal. Like the investment criteria table, it takes its whole schema
        ''' from one base-constructor call and hands out rows of aaAAAAmlaPrincipalSdfRow.
        ''' </summary>
        Public Class aaAAAAmlaPrincipalSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaPrincipalSdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate column name and column type. Most
                ' columns are String, including DateOfBirth, InceptionDate, AnnualIncome and
                ' PaidUpCapital, so these members never parse dates or numbers. Only LastKeyInDate
                ' and EPFIslamicEffectiveDate are DateTime. AutoEmail, CoolingCount and Rank are
                ' Int32. EPFIslamic, RelatedOrNot and IsVulnerable are Boolean. Each row property
                ' must use one of these names exactly.
                MyBase.New("aaAAAAmlaPrincipalSdf", "PrincipalType", GetType(String), "Principal", GetType(String), "Salutation", GetType(String), "Surname", GetType(String), "Firstname", GetType(String), "Othername", GetType(String), "Gender", GetType(String), "MaritalStatus", GetType(String), "Race", GetType(String), "Nationality", GetType(String), "DateOfBirth", GetType(String), "Religion", GetType(String), "AnnualIncome", GetType(String), "SourceOfIncome", GetType(String), "ICNumber", GetType(String), "Occupation", GetType(String), "Tel", GetType(String), "Mobile", GetType(String), "Email", GetType(String), "Address", GetType(String), "PostCode", GetType(String), "Country", GetType(String), "State", GetType(String), "City", GetType(String), "MailingAddress", GetType(String), "MailingPostCode", GetType(String), "MailingCountry", GetType(String), "MailingState", GetType(String), "MailingCity", GetType(String), "InceptionDate", GetType(String), "IncomeTaxNumber", GetType(String), "LastKeyInDate", GetType(DateTime), "LastKeyInBy", GetType(String), "Risk", GetType(String), "BirthTown", GetType(String), "BirthCountry", GetType(String), "EmployerName", GetType(String), "EmployerNatureOfBusiness", GetType(String), "EmployerBusinessDetails", GetType(String), "EmployerBusinessAddress", GetType(String), "EmployerPostcode", GetType(String), "EmployerCountry", GetType(String), "EmployerState", GetType(String), "EmployerCity", GetType(String), "EmployerDesignation", GetType(String), "EmployerContact", GetType(String), "EmployerYearEmployed", GetType(String), "EmployerFax", GetType(String), "TaxDeclare", GetType(String), "EstimatedNetWorth", GetType(String), "AuthorizationToSign", GetType(String), "RelatedName", GetType(String), "RelatedRelationship", GetType(String), "SecondIdentifierID", GetType(String), "SecondIdentifierMaturityDT", GetType(String), "ClientStatus", GetType(String), "AutoEmail", GetType(Int32), "EPFIslamic", GetType(Boolean), "RelatedOrNot", GetType(Boolean), "EPFIslamicEffectiveDate", GetType(DateTime), "CoolingCount", GetType(Int32), "DomesticBorrow", GetType(String), "qCompanyID", GetType(String), "TContactPerson", GetType(String), "TDesignation", GetType(String), "TICNumber", GetType(String), "TTel", GetType(String), "TMobile", GetType(String), "TEmail", GetType(String), "TSecContactPerson", GetType(String), "TSecDesignation", GetType(String), "TSecICNumber", GetType(String), "TSecTel", GetType(String), "TSecMobile", GetType(String), "TSecEmail", GetType(String), "SourceOfFund", GetType(String), "AuthorizedCapital", GetType(String), "PaidUpCapital", GetType(String), "MResidenceType", GetType(String), "NoOfDependent", GetType(String), "EducationLevel", GetType(String), "IsVulnerable", GetType(Boolean), "ClientTier", GetType(String), "ComRegNo", GetType(String), "CorporateName", GetType(String), "EntityType", GetType(String), "NatureOfBusiness", GetType(String), "Department", GetType(String), "CorporateStatus", GetType(String), "CorporateIncomeSource", GetType(String), "RelevantLegalName", GetType(String), "Rank", GetType(Int32), "ContactPerson1", GetType(String), "ContactPerson2", GetType(String), "DesignationCP1", GetType(String), "DesignationCP2", GetType(String), "CorporateTel", GetType(String), "CorporateEmail", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewaaAAAAmlaPrincipalSdfRow() As aaAAAAmlaPrincipalSdfRow
                ' The row returned here is detached: it has every column above but is not in Rows
                ' until the caller adds it. The cast holds only if the base table creates rows of
                ' this typed class.
                Return CType(NewRow(), aaAAAAmlaPrincipalSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Every property maps to exactly one column by name, and each setter writes only that
        ''' column. Nothing in this class keeps related fields consistent, such as a mailing address
        ''' against the main address or a related flag against the related name.
        ''' </summary>
        Public Class aaAAAAmlaPrincipalSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built by the table's row creation with a DataRowBuilder, which callers
            ''' cannot construct. New rows therefore go through NewaaAAAAmlaPrincipalSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Properties follow ordinal name order, where uppercase sorts before lowercase. For
            ''' example, EPFIslamic comes before EducationLevel and MResidenceType before
            ''' MailingAddress. This order has no link to column positions, because each accessor
            ''' looks up by name.
            ''' </summary>
            Public Property Address As String
                Get
                    ' The returned string is whatever was stored; the value seen for an empty cell
                    ' is decided by the base row's GetValue.
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
                End Set
            End Property

            ''' <summary>
            ''' Annual income is kept as text. A value such as "5,000" is stored exactly as written,
            ''' and any arithmetic needs the caller to parse it first.
            ''' </summary>
            Public Property AnnualIncome As String
                Get
                    Return GetValue(Of String)("AnnualIncome")
                End Get
                Set(ByVal value As String)
                    Me("AnnualIncome") = value
                End Set
            End Property

            ''' <summary>
            ''' The String type means this holds any text the caller supplies. No yes/no form is
            ''' enforced here.
            ''' </summary>
            Public Property AuthorizationToSign As String
                Get
                    Return GetValue(Of String)("AuthorizationToSign")
                End Get
                Set(ByVal value As String)
                    Me("AuthorizationToSign") = value
                End Set
            End Property

            ''' <summary>
            ''' Authorized capital, like PaidUpCapital and EstimatedNetWorth, is text, so comparing
            ''' two values as strings orders them by characters, not amount. For example, "900"
            ''' sorts after "1000".
            ''' </summary>
            Public Property AuthorizedCapital As String
                Get
                    Return GetValue(Of String)("AuthorizedCapital")
                End Get
                Set(ByVal value As String)
                    Me("AuthorizedCapital") = value
                End Set
            End Property

            ''' <summary>
            ''' AutoEmail is an Int32 column, not Boolean, so any integer is accepted. These members
            ''' apply no range check.
            ''' </summary>
            Public Property AutoEmail As Integer
                Get
                    Return GetValue(Of Integer)("AutoEmail")
                End Get
                Set(ByVal value As Integer)
                    ' Passing Nothing to this Integer setter stores 0, not a null.
                    Me("AutoEmail") = value
                End Set
            End Property

            ''' <summary>
            ''' BirthCountry and BirthTown are independent text columns. Neither is checked against
            ''' Nationality or Country.
            ''' </summary>
            Public Property BirthCountry As String
                Get
                    Return GetValue(Of String)("BirthCountry")
                End Get
                Set(ByVal value As String)
                    Me("BirthCountry") = value
                End Set
            End Property

            Public Property BirthTown As String
                Get
                    Return GetValue(Of String)("BirthTown")
                End Get
                Set(ByVal value As String)
                    Me("BirthTown") = value
                End Set
            End Property

            ''' <summary>
            ''' City, State, Country and PostCode are separate columns from their Mailing and
            ''' Employer counterparts. Writing one set never copies into another.
            ''' </summary>
            Public Property City As String
                Get
                    Return GetValue(Of String)("City")
                End Get
                Set(ByVal value As String)
                    Me("City") = value
                End Set
            End Property

            ''' <summary>
            ''' ClientStatus and ClientTier are free text here. Any allowed set of values is
            ''' enforced outside this class, if anywhere.
            ''' </summary>
            Public Property ClientStatus As String
                Get
                    Return GetValue(Of String)("ClientStatus")
                End Get
                Set(ByVal value As String)
                    Me("ClientStatus") = value
                End Set
            End Property

            Public Property ClientTier As String
                Get
                    Return GetValue(Of String)("ClientTier")
                End Get
                Set(ByVal value As String)
                    Me("ClientTier") = value
                End Set
            End Property

            ''' <summary>
            ''' ComRegNo sits with the corporate columns. For an individual principal these can
            ''' simply be left unset, since nothing here requires them.
            ''' </summary>
            Public Property ComRegNo As String
                Get
                    Return GetValue(Of String)("ComRegNo")
                End Get
                Set(ByVal value As String)
                    Me("ComRegNo") = value
                End Set
            End Property

            ''' <summary>
            ''' ContactPerson1 pairs with DesignationCP1, and ContactPerson2 with DesignationCP2,
            ''' only by naming. The code does not link them.
            ''' </summary>
            Public Property ContactPerson1 As String
                Get
                    Return GetValue(Of String)("ContactPerson1")
                End Get
                Set(ByVal value As String)
                    Me("ContactPerson1") = value
                End Set
            End Property

            Public Property ContactPerson2 As String
                Get
                    Return GetValue(Of String)("ContactPerson2")
                End Get
                Set(ByVal value As String)
                    Me("ContactPerson2") = value
                End Set
            End Property

            ''' <summary>
            ''' CoolingCount is an integer counter column. These members never change it except when
            ''' a caller assigns it directly.
            ''' </summary>
            Public Property CoolingCount As Integer
                Get
                    Return GetValue(Of Integer)("CoolingCount")
                End Get
                Set(ByVal value As Integer)
                    Me("CoolingCount") = value
                End Set
            End Property

            ''' <summary>
            ''' Corporate contact columns are separate from the personal Tel, Mobile and Email
            ''' columns. A corporate principal's details land only here.
            ''' </summary>
            Public Property CorporateEmail As String
                Get
                    Return GetValue(Of String)("CorporateEmail")
                End Get
                Set(ByVal value As String)
                    Me("CorporateEmail") = value
                End Set
            End Property

            Public Property CorporateIncomeSource As String
                Get
                    Return GetValue(Of String)("CorporateIncomeSource")
                End Get
                Set(ByVal value As String)
                    Me("CorporateIncomeSource") = value
                End Set
            End Property

            Public Property CorporateName As String
                Get
                    Return GetValue(Of String)("CorporateName")
                End Get
                Set(ByVal value As String)
                    Me("CorporateName") = value
                End Set
            End Property

            Public Property CorporateStatus As String
                Get
                    Return GetValue(Of String)("CorporateStatus")
                End Get
                Set(ByVal value As String)
                    Me("CorporateStatus") = value
                End Set
            End Property

            Public Property CorporateTel As String
                Get
                    Return GetValue(Of String)("CorporateTel")
                End Get
                Set(ByVal value As String)
                    Me("CorporateTel") = value
                End Set
            End Property

            Public Property Country As String
                Get
                    Return GetValue(Of String)("Country")
                End Get
                Set(ByVal value As String)
                    Me("Country") = value
                End Set
            End Property

            ''' <summary>
            ''' The date of birth is text in whatever format the caller writes. String comparison is
            ''' therefore not date order; for example, "9/1/1990" sorts after "10/1/1990" because
            ''' the character '9' is greater than '1'.
            ''' </summary>
            Public Property DateOfBirth As String
                Get
                    ' No conversion to Date happens on read; a caller that needs a date must parse
                    ' this string itself.
                    Return GetValue(Of String)("DateOfBirth")
                End Get
                Set(ByVal value As String)
                    Me("DateOfBirth") = value
                End Set
            End Property

            Public Property Department As String
                Get
                    Return GetValue(Of String)("Department")
                End Get
                Set(ByVal value As String)
                    Me("Department") = value
                End Set
            End Property

            Public Property DesignationCP1 As String
                Get
                    Return GetValue(Of String)("DesignationCP1")
                End Get
                Set(ByVal value As String)
                    Me("DesignationCP1") = value
                End Set
            End Property

            Public Property DesignationCP2 As String
                Get
                    Return GetValue(Of String)("DesignationCP2")
                End Get
                Set(ByVal value As String)
                    Me("DesignationCP2") = value
                End Set
            End Property

            ''' <summary>
            ''' DomesticBorrow is String, not Boolean. Any text form of the answer is stored
            ''' unchanged.
            ''' </summary>
            Public Property DomesticBorrow As String
                Get
                    Return GetValue(Of String)("DomesticBorrow")
                End Get
                Set(ByVal value As String)
                    Me("DomesticBorrow") = value
                End Set
            End Property

            ''' <summary>
            ''' EPFIslamic is a true Boolean column. Passing Nothing to the setter stores False
            ''' rather than an empty value.
            ''' </summary>
            Public Property EPFIslamic As Boolean
                Get
                    Return GetValue(Of Boolean)("EPFIslamic")
                End Get
                Set(ByVal value As Boolean)
                    Me("EPFIslamic") = value
                End Set
            End Property

            ''' <summary>
            ''' VB Date is System.DateTime, matching the column's declared DateTime type. Nothing
            ''' passed to the setter stores DateTime.MinValue, not a null.
            ''' </summary>
            Public Property EPFIslamicEffectiveDate As Date
                Get
                    Return GetValue(Of Date)("EPFIslamicEffectiveDate")
                End Get
                Set(ByVal value As Date)
                    Me("EPFIslamicEffectiveDate") = value
                End Set
            End Property

            ''' <summary>
            ''' EducationLevel is plain text with no fixed list of values in this class.
            ''' </summary>
            Public Property EducationLevel As String
                Get
                    Return GetValue(Of String)("EducationLevel")
                End Get
                Set(ByVal value As String)
                    Me("EducationLevel") = value
                End Set
            End Property

            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            ''' <summary>
            ''' The Employer columns describe the principal's employer and are written one by one.
            ''' Setting EmployerName does not fill or clear any other Employer column.
            ''' </summary>
            Public Property EmployerBusinessAddress As String
                Get
                    Return GetValue(Of String)("EmployerBusinessAddress")
                End Get
                Set(ByVal value As String)
                    Me("EmployerBusinessAddress") = value
                End Set
            End Property

            Public Property EmployerBusinessDetails As String
                Get
                    Return GetValue(Of String)("EmployerBusinessDetails")
                End Get
                Set(ByVal value As String)
                    Me("EmployerBusinessDetails") = value
                End Set
            End Property

            Public Property EmployerCity As String
                Get
                    Return GetValue(Of String)("EmployerCity")
                End Get
                Set(ByVal value As String)
                    Me("EmployerCity") = value
                End Set
            End Property

            Public Property EmployerContact As String
                Get
                    Return GetValue(Of String)("EmployerContact")
                End Get
                Set(ByVal value As String)
                    Me("EmployerContact") = value
                End Set
            End Property

            Public Property EmployerCountry As String
                Get
                    Return GetValue(Of String)("EmployerCountry")
                End Get
                Set(ByVal value As String)
                    Me("EmployerCountry") = value
                End Set
            End Property

            Public Property EmployerDesignation As String
                Get
                    Return GetValue(Of String)("EmployerDesignation")
                End Get
                Set(ByVal value As String)
                    Me("EmployerDesignation") = value
                End Set
            End Property

            ''' <summary>
            ''' EmployerFax and EmployerContact are free-text columns, so any number format is kept
            ''' as entered.
            ''' </summary>
            Public Property EmployerFax As String
                Get
                    Return GetValue(Of String)("EmployerFax")
                End Get
                Set(ByVal value As String)
                    Me("EmployerFax") = value
                End Set
            End Property

            Public Property EmployerName As String
                Get
                    Return GetValue(Of String)("EmployerName")
                End Get
                Set(ByVal value As String)
                    Me("EmployerName") = value
                End Set
            End Property

            Public Property EmployerNatureOfBusiness As String
                Get
                    Return GetValue(Of String)("EmployerNatureOfBusiness")
                End Get
                Set(ByVal value As String)
                    Me("EmployerNatureOfBusiness") = value
                End Set
            End Property

            Public Property EmployerPostcode As String
                Get
                    Return GetValue(Of String)("EmployerPostcode")
                End Get
                Set(ByVal value As String)
                    Me("EmployerPostcode") = value
                End Set
            End Property

            Public Property EmployerState As String
                Get
                    Return GetValue(Of String)("EmployerState")
                End Get
                Set(ByVal value As String)
                    Me("EmployerState") = value
                End Set
            End Property

            ''' <summary>
            ''' The year employed is stored as text, so "2" and "02" are different stored values
            ''' even though they read as the same number.
            ''' </summary>
            Public Property EmployerYearEmployed As String
                Get
                    Return GetValue(Of String)("EmployerYearEmployed")
                End Get
                Set(ByVal value As String)
                    Me("EmployerYearEmployed") = value
                End Set
            End Property

            ''' <summary>
            ''' EntityType is text. These members do not tie it to which corporate or personal
            ''' columns are filled.
            ''' </summary>
            Public Property EntityType As String
                Get
                    Return GetValue(Of String)("EntityType")
                End Get
                Set(ByVal value As String)
                    Me("EntityType") = value
                End Set
            End Property

            Public Property EstimatedNetWorth As String
                Get
                    Return GetValue(Of String)("EstimatedNetWorth")
                End Get
                Set(ByVal value As String)
                    Me("EstimatedNetWorth") = value
                End Set
            End Property

            Public Property Firstname As String
                Get
                    Return GetValue(Of String)("Firstname")
                End Get
                Set(ByVal value As String)
                    Me("Firstname") = value
                End Set
            End Property

            Public Property Gender As String
                Get
                    Return GetValue(Of String)("Gender")
                End Get
                Set(ByVal value As String)
                    Me("Gender") = value
                End Set
            End Property

            ''' <summary>
            ''' The lookup string must match the registered column name exactly, including its
            ''' capital letters.
            ''' </summary>
            Public Property ICNumber As String
                Get
                    Return GetValue(Of String)("ICNumber")
                End Get
                Set(ByVal value As String)
                    Me("ICNumber") = value
                End Set
            End Property

            ''' <summary>
            ''' InceptionDate is a String column, unlike LastKeyInDate, so only the latter can be
            ''' compared or sorted as a real date.
            ''' </summary>
            Public Property InceptionDate As String
                Get
                    Return GetValue(Of String)("InceptionDate")
                End Get
                Set(ByVal value As String)
                    Me("InceptionDate") = value
                End Set
            End Property

            Public Property IncomeTaxNumber As String
                Get
                    Return GetValue(Of String)("IncomeTaxNumber")
                End Get
                Set(ByVal value As String)
                    Me("IncomeTaxNumber") = value
                End Set
            End Property

            ''' <summary>
            ''' IsVulnerable is Boolean, so a row that was never set still goes through GetValue(Of
            ''' Boolean) for its answer.
            ''' </summary>
            Public Property IsVulnerable As Boolean
                Get
                    Return GetValue(Of Boolean)("IsVulnerable")
                End Get
                Set(ByVal value As Boolean)
                    Me("IsVulnerable") = value
                End Set
            End Property

            ''' <summary>
            ''' LastKeyInBy and LastKeyInDate are both written only by explicit assignment. Nothing
            ''' in this class stamps them when other columns change.
            ''' </summary>
            Public Property LastKeyInBy As String
                Get
                    Return GetValue(Of String)("LastKeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("LastKeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' This is one of only two DateTime columns in the table, so date arithmetic works here
            ''' without parsing.
            ''' </summary>
            Public Property LastKeyInDate As Date
                Get
                    Return GetValue(Of Date)("LastKeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("LastKeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The lookup string keeps the uppercase M directly before the rest of the name. It
            ''' must stay exactly as registered in the constructor.
            ''' </summary>
            Public Property MResidenceType As String
                Get
                    Return GetValue(Of String)("MResidenceType")
                End Get
                Set(ByVal value As String)
                    Me("MResidenceType") = value
                End Set
            End Property

            ''' <summary>
            ''' Mailing columns are stored apart from Address, City, State, Country and PostCode,
            ''' and nothing copies one set into the other.
            ''' </summary>
            Public Property MailingAddress As String
                Get
                    Return GetValue(Of String)("MailingAddress")
                End Get
                Set(ByVal value As String)
                    Me("MailingAddress") = value
                End Set
            End Property

            Public Property MailingCity As String
                Get
                    Return GetValue(Of String)("MailingCity")
                End Get
                Set(ByVal value As String)
                    Me("MailingCity") = value
                End Set
            End Property

            Public Property MailingCountry As String
                Get
                    Return GetValue(Of String)("MailingCountry")
                End Get
                Set(ByVal value As String)
                    Me("MailingCountry") = value
                End Set
            End Property

            Public Property MailingPostCode As String
                Get
                    Return GetValue(Of String)("MailingPostCode")
                End Get
                Set(ByVal value As String)
                    Me("MailingPostCode") = value
                End Set
            End Property

            Public Property MailingState As String
                Get
                    Return GetValue(Of String)("MailingState")
                End Get
                Set(ByVal value As String)
                    Me("MailingState") = value
                End Set
            End Property

            Public Property MaritalStatus As String
                Get
                    Return GetValue(Of String)("MaritalStatus")
                End Get
                Set(ByVal value As String)
                    Me("MaritalStatus") = value
                End Set
            End Property

            Public Property Mobile As String
                Get
                    Return GetValue(Of String)("Mobile")
                End Get
                Set(ByVal value As String)
                    Me("Mobile") = value
                End Set
            End Property

            Public Property Nationality As String
                Get
                    Return GetValue(Of String)("Nationality")
                End Get
                Set(ByVal value As String)
                    Me("Nationality") = value
                End Set
            End Property

            Public Property NatureOfBusiness As String
                Get
                    Return GetValue(Of String)("NatureOfBusiness")
                End Get
                Set(ByVal value As String)
                    Me("NatureOfBusiness") = value
                End Set
            End Property

            ''' <summary>
            ''' The number of dependents is text, so "3" and "three" are both accepted as written.
            ''' </summary>
            Public Property NoOfDependent As String
                Get
                    Return GetValue(Of String)("NoOfDependent")
                End Get
                Set(ByVal value As String)
                    Me("NoOfDependent") = value
                End Set
            End Property

            Public Property Occupation As String
                Get
                    Return GetValue(Of String)("Occupation")
                End Get
                Set(ByVal value As String)
                    Me("Occupation") = value
                End Set
            End Property

            Public Property Othername As String
                Get
                    Return GetValue(Of String)("Othername")
                End Get
                Set(ByVal value As String)
                    Me("Othername") = value
                End Set
            End Property

            ''' <summary>
            ''' PaidUpCapital is text. Comparing it with AuthorizedCapital needs parsing both first.
            ''' </summary>
            Public Property PaidUpCapital As String
                Get
                    Return GetValue(Of String)("PaidUpCapital")
                End Get
                Set(ByVal value As String)
                    Me("PaidUpCapital") = value
                End Set
            End Property

            Public Property PostCode As String
                Get
                    Return GetValue(Of String)("PostCode")
                End Get
                Set(ByVal value As String)
                    Me("PostCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Principal and PrincipalType are separate text columns and are the first two in the
            ''' table's column list.
            ''' </summary>
            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
                End Set
            End Property

            Public Property PrincipalType As String
                Get
                    Return GetValue(Of String)("PrincipalType")
                End Get
                Set(ByVal value As String)
                    Me("PrincipalType") = value
                End Set
            End Property

            Public Property Race As String
                Get
                    Return GetValue(Of String)("Race")
                End Get
                Set(ByVal value As String)
                    Me("Race") = value
                End Set
            End Property

            ''' <summary>
            ''' Rank is one of the three Int32 columns. Its setter takes a plain Integer with no
            ''' range check.
            ''' </summary>
            Public Property Rank As Integer
                Get
                    Return GetValue(Of Integer)("Rank")
                End Get
                Set(ByVal value As Integer)
                    Me("Rank") = value
                End Set
            End Property

            Public Property RelatedName As String
                Get
                    Return GetValue(Of String)("RelatedName")
                End Get
                Set(ByVal value As String)
                    Me("RelatedName") = value
                End Set
            End Property

            ''' <summary>
            ''' RelatedOrNot is stored independently of RelatedName and RelatedRelationship, so
            ''' setting it to False leaves those two columns as they were.
            ''' </summary>
            Public Property RelatedOrNot As Boolean
                Get
                    Return GetValue(Of Boolean)("RelatedOrNot")
                End Get
                Set(ByVal value As Boolean)
                    Me("RelatedOrNot") = value
                End Set
            End Property

            Public Property RelatedRelationship As String
                Get
                    Return GetValue(Of String)("RelatedRelationship")
                End Get
                Set(ByVal value As String)
                    Me("RelatedRelationship") = value
                End Set
            End Property

            Public Property RelevantLegalName As String
                Get
                    Return GetValue(Of String)("RelevantLegalName")
                End Get
                Set(ByVal value As String)
                    Me("RelevantLegalName") = value
                End Set
            End Property

            Public Property Religion As String
                Get
                    Return GetValue(Of String)("Religion")
                End Get
                Set(ByVal value As String)
                    Me("Religion") = value
                End Set
            End Property

            ''' <summary>
            ''' Risk is text, not a number, so any grading scheme is carried as written.
            ''' </summary>
            Public Property Risk As String
                Get
                    Return GetValue(Of String)("Risk")
                End Get
                Set(ByVal value As String)
                    Me("Risk") = value
                End Set
            End Property

            Public Property Salutation As String
                Get
                    Return GetValue(Of String)("Salutation")
                End Get
                Set(ByVal value As String)
                    Me("Salutation") = value
                End Set
            End Property

            ''' <summary>
            ''' SecondIdentifierID and SecondIdentifierMaturityDT are a pair only by name; both are
            ''' plain text.
            ''' </summary>
            Public Property SecondIdentifierID As String
                Get
                    Return GetValue(Of String)("SecondIdentifierID")
                End Get
                Set(ByVal value As String)
                    Me("SecondIdentifierID") = value
                End Set
            End Property

            ''' <summary>
            ''' Despite the DT suffix, this column is String, so no date validation or conversion
            ''' happens when it is read or written.
            ''' </summary>
            Public Property SecondIdentifierMaturityDT As String
                Get
                    Return GetValue(Of String)("SecondIdentifierMaturityDT")
                End Get
                Set(ByVal value As String)
                    Me("SecondIdentifierMaturityDT") = value
                End Set
            End Property

            ''' <summary>
            ''' SourceOfFund and SourceOfIncome are two distinct text columns, and each setter
            ''' writes only its own.
            ''' </summary>
            Public Property SourceOfFund As String
                Get
                    Return GetValue(Of String)("SourceOfFund")
                End Get
                Set(ByVal value As String)
                    Me("SourceOfFund") = value
                End Set
            End Property

            Public Property SourceOfIncome As String
                Get
                    Return GetValue(Of String)("SourceOfIncome")
                End Get
                Set(ByVal value As String)
                    Me("SourceOfIncome") = value
                End Set
            End Property

            Public Property State As String
                Get
                    Return GetValue(Of String)("State")
                End Get
                Set(ByVal value As String)
                    Me("State") = value
                End Set
            End Property

            Public Property Surname As String
                Get
                    Return GetValue(Of String)("Surname")
                End Get
                Set(ByVal value As String)
                    Me("Surname") = value
                End Set
            End Property

            ''' <summary>
            ''' The T-prefixed and TSec-prefixed columns form two parallel contact sets. Each
            ''' property reads or writes only its own column.
            ''' </summary>
            Public Property TContactPerson As String
                Get
                    Return GetValue(Of String)("TContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("TContactPerson") = value
                End Set
            End Property

            Public Property TDesignation As String
                Get
                    Return GetValue(Of String)("TDesignation")
                End Get
                Set(ByVal value As String)
                    Me("TDesignation") = value
                End Set
            End Property

            Public Property TEmail As String
                Get
                    Return GetValue(Of String)("TEmail")
                End Get
                Set(ByVal value As String)
                    Me("TEmail") = value
                End Set
            End Property

            Public Property TICNumber As String
                Get
                    Return GetValue(Of String)("TICNumber")
                End Get
                Set(ByVal value As String)
                    Me("TICNumber") = value
                End Set
            End Property

            Public Property TMobile As String
                Get
                    Return GetValue(Of String)("TMobile")
                End Get
                Set(ByVal value As String)
                    Me("TMobile") = value
                End Set
            End Property

            ''' <summary>
            ''' The TSec columns mirror the T columns one for one by name: ContactPerson,
            ''' Designation, ICNumber, Tel, Mobile and Email.
            ''' </summary>
            Public Property TSecContactPerson As String
                Get
                    Return GetValue(Of String)("TSecContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("TSecContactPerson") = value
                End Set
            End Property

            Public Property TSecDesignation As String
                Get
                    Return GetValue(Of String)("TSecDesignation")
                End Get
                Set(ByVal value As String)
                    Me("TSecDesignation") = value
                End Set
            End Property

            Public Property TSecEmail As String
                Get
                    Return GetValue(Of String)("TSecEmail")
                End Get
                Set(ByVal value As String)
                    Me("TSecEmail") = value
                End Set
            End Property

            Public Property TSecICNumber As String
                Get
                    Return GetValue(Of String)("TSecICNumber")
                End Get
                Set(ByVal value As String)
                    Me("TSecICNumber") = value
                End Set
            End Property

            Public Property TSecMobile As String
                Get
                    Return GetValue(Of String)("TSecMobile")
                End Get
                Set(ByVal value As String)
                    Me("TSecMobile") = value
                End Set
            End Property

            Public Property TSecTel As String
                Get
                    Return GetValue(Of String)("TSecTel")
                End Get
                Set(ByVal value As String)
                    Me("TSecTel") = value
                End Set
            End Property

            Public Property TTel As String
                Get
                    Return GetValue(Of String)("TTel")
                End Get
                Set(ByVal value As String)
                    Me("TTel") = value
                End Set
            End Property

            ''' <summary>
            ''' TaxDeclare is text. Any declaration answer is stored exactly as supplied.
            ''' </summary>
            Public Property TaxDeclare As String
                Get
                    Return GetValue(Of String)("TaxDeclare")
                End Get
                Set(ByVal value As String)
                    Me("TaxDeclare") = value
                End Set
            End Property

            Public Property Tel As String
                Get
                    Return GetValue(Of String)("Tel")
                End Get
                Set(ByVal value As String)
                    Me("Tel") = value
                End Set
            End Property

            ''' <summary>
            ''' The lowercase q is part of the stored column name and must appear in both lookup
            ''' strings exactly as registered.
            ''' </summary>
            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
