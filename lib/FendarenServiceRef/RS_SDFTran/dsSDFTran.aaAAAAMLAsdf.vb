' Stand-in for the aaAAAAMLAsdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table for the aaAAAAMLAsdf data. It derives from the generic FendarenDataTable
        ''' with aaAAAAMLAsdfRow as its row type, so callers reach each column through a named
        ''' property instead of a string indexer.
        ''' </summary>
        Public Class aaAAAAMLAsdfDataTable
            Inherits FendarenDataTable(Of aaAAAAMLAsdfRow)

            ''' <summary>
            ''' Declares the whole schema in one base call. The table name comes first, then 50
            ''' pairs of column name and column type. Of these, 47 columns are String and 3 are
            ''' DateTime: DateOfBirth, InceptionDate and LastKeyInDate. Every property of
            ''' aaAAAAMLAsdfRow addresses one of these names. A column renamed or dropped here must
            ''' also change in its property, or that property's setter throws ArgumentException when
            ''' the DataRow indexer cannot find the name.
            ''' </summary>
            Public Sub New()
                ' The arguments alternate name, then GetType, so each name must be followed
                ' directly by its type. This order puts qFundCode first and qControlPersonCode
                ' last. It does not match the alphabetical order of the properties below, so the
                ' property list is no guide to column positions.
                MyBase.New("aaAAAAMLAsdf", "qFundCode", GetType(String), "Salutation", GetType(String), "Surname", GetType(String), "Firstname", GetType(String), "OtherName", GetType(String), "Gender", GetType(String), "MaritalStatus", GetType(String), "Race", GetType(String), "Nationality", GetType(String), "DateOfBirth", GetType(DateTime), "Religion", GetType(String), "AnnualIncome", GetType(String), "SourceOfIncome", GetType(String), "ICNumber", GetType(String), "Occupation", GetType(String), "Tel", GetType(String), "Mobile", GetType(String), "Email", GetType(String), "Address", GetType(String), "PostCode", GetType(String), "City", GetType(String), "State", GetType(String), "Country", GetType(String), "MailingAddress", GetType(String), "MPostCode", GetType(String), "MCity", GetType(String), "MState", GetType(String), "MCountry", GetType(String), "ComRegNo", GetType(String), "CorporateName", GetType(String), "EntityType", GetType(String), "Department", GetType(String), "InceptionDate", GetType(DateTime), "CorporateStatus", GetType(String), "CorporateIncomeSource", GetType(String), "IncomeTaxNumber", GetType(String), "LastKeyInBy", GetType(String), "LastKeyInDate", GetType(DateTime), "Risk", GetType(String), "qClientCode", GetType(String), "ClientType", GetType(String), "BirthTown", GetType(String), "BirthCountry", GetType(String), "ControlPLP", GetType(String), "ControlPT", GetType(String), "ControlPLA", GetType(String), "TaxDeclare", GetType(String), "TaxDeclareCP", GetType(String), "RelevantLegalName", GetType(String), "qControlPersonCode", GetType(String))
            End Sub

            ''' <summary>
            ''' DataTable.NewRow returns a row in the Detached state, filled with the column
            ''' defaults. It belongs to the table only after the caller passes it to Rows.Add. The
            ''' CType expects the base table to build aaAAAAMLAsdfRow instances; if the base
            ''' returned any other row type, the cast would throw InvalidCastException.
            ''' </summary>
            Public Function NewaaAAAAMLAsdfRow() As aaAAAAMLAsdfRow
                Return CType(NewRow(), aaAAAAMLAsdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with exactly one property per declared column, 50 in all, each typed String or
        ''' Date to match the constructor. The properties are sorted by ordinal name, so the
        ''' lower-case q names come after every capitalised one.
        ''' </summary>
        Public Class aaAAAAMLAsdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' DataRowBuilder instances are created only inside System.Data when a table builds a
            ''' row. Together with Friend access, this means rows come from the table's NewRow path
            ''' (NewaaAAAAMLAsdfRow) rather than from direct construction.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property here uses the same two steps. The getter asks the base GetValue(Of T)
            ''' for the column of the same name, and the setter assigns through the DataRow's
            ''' Item(String) indexer. Both string literals must name a column declared in the
            ''' constructor.
            ''' </summary>
            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    ' Writing through the indexer only changes this in-memory row. An Unchanged
                    ' row becomes Modified, an Added row stays Added, and the table's
                    ' column-change events fire.
                    Me("Address") = value
                End Set
            End Property

            ''' <summary>
            ''' Income is kept as a String column, not a number. Any arithmetic or comparison needs
            ''' explicit parsing, and the setter stores whatever text it receives.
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
            ''' BirthCountry and BirthTown are independent String columns. Setting one neither fills
            ''' nor checks the other, and neither is checked against Country or Nationality.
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
            ''' City belongs with Address, PostCode, State and Country, which form one group of
            ''' columns. The M-prefixed columns further down form a separate group. Nothing in this
            ''' class copies values between the two groups.
            ''' </summary>
            Public Property City As String
                Get
                    Return GetValue(Of String)("City")
                End Get
                Set(ByVal value As String)
                    Me("City") = value
                End Set
            End Property

            Public Property ClientType As String
                Get
                    Return GetValue(Of String)("ClientType")
                End Get
                Set(ByVal value As String)
                    Me("ClientType") = value
                End Set
            End Property

            Public Property ComRegNo As String
                Get
                    Return GetValue(Of String)("ComRegNo")
                End Get
                Set(ByVal value As String)
                    Me("ComRegNo") = value
                End Set
            End Property

            ''' <summary>
            ''' ControlPLA, ControlPLP and ControlPT are three separate String columns. The
            ''' aaAAAAmlaControlPersonSdf table declares columns with the same three names, so code
            ''' moving values between the two tables can match these by name.
            ''' </summary>
            Public Property ControlPLA As String
                Get
                    Return GetValue(Of String)("ControlPLA")
                End Get
                Set(ByVal value As String)
                    Me("ControlPLA") = value
                End Set
            End Property

            Public Property ControlPLP As String
                Get
                    Return GetValue(Of String)("ControlPLP")
                End Get
                Set(ByVal value As String)
                    Me("ControlPLP") = value
                End Set
            End Property

            Public Property ControlPT As String
                Get
                    Return GetValue(Of String)("ControlPT")
                End Get
                Set(ByVal value As String)
                    Me("ControlPT") = value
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

            ''' <summary>
            ''' Country is plain text. The setter does not compare it with BirthCountry, MCountry or
            ''' Nationality.
            ''' </summary>
            Public Property Country As String
                Get
                    Return GetValue(Of String)("Country")
                End Get
                Set(ByVal value As String)
                    Me("Country") = value
                End Set
            End Property

            ''' <summary>
            ''' DateOfBirth is a value-type Date, so the getter always hands back a Date, never
            ''' Nothing. Assigning Nothing in VB becomes Date.MinValue before the setter runs, so
            ''' this property cannot put DBNull into the column.
            ''' </summary>
            Public Property DateOfBirth As Date
                Get
                    Return GetValue(Of Date)("DateOfBirth")
                End Get
                Set(ByVal value As Date)
                    ' The Date is boxed and stored in the DateTime column declared in the
                    ' constructor. The types already match, so no conversion happens.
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

            Public Property Email As String
                Get
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            Public Property EntityType As String
                Get
                    Return GetValue(Of String)("EntityType")
                End Get
                Set(ByVal value As String)
                    Me("EntityType") = value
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
            ''' ICNumber is stored as a String, so leading zeros and separators survive exactly as
            ''' entered. The address table names its comparable column IC, not ICNumber.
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
            ''' InceptionDate follows the same Date rules as DateOfBirth: there is no Nothing on
            ''' read, and assigning Nothing stores Date.MinValue.
            ''' </summary>
            Public Property InceptionDate As Date
                Get
                    Return GetValue(Of Date)("InceptionDate")
                End Get
                Set(ByVal value As Date)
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
            ''' Nothing in this class fills LastKeyInBy or LastKeyInDate when other columns change.
            ''' Whoever edits the row must assign both explicitly.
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
            ''' LastKeyInDate is a Date-typed wrapper over a DateTime column, so the Date.MinValue
            ''' rule for Nothing applies here too.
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
            ''' The M prefix here (MCity, MCountry, MPostCode, MState) differs from the other two
            ''' tables. Those tables spell the comparable columns MailingCity, MailingCountry,
            ''' MailingPostCode and MailingState. Copying by column name between tables must map
            ''' these four by hand.
            ''' </summary>
            Public Property MCity As String
                Get
                    Return GetValue(Of String)("MCity")
                End Get
                Set(ByVal value As String)
                    Me("MCity") = value
                End Set
            End Property

            Public Property MCountry As String
                Get
                    Return GetValue(Of String)("MCountry")
                End Get
                Set(ByVal value As String)
                    Me("MCountry") = value
                End Set
            End Property

            Public Property MPostCode As String
                Get
                    Return GetValue(Of String)("MPostCode")
                End Get
                Set(ByVal value As String)
                    Me("MPostCode") = value
                End Set
            End Property

            Public Property MState As String
                Get
                    Return GetValue(Of String)("MState")
                End Get
                Set(ByVal value As String)
                    Me("MState") = value
                End Set
            End Property

            ''' <summary>
            ''' MailingAddress is the one mailing column that keeps the full spelling in this table,
            ''' so it matches the MailingAddress column of the other two tables by name.
            ''' </summary>
            Public Property MailingAddress As String
                Get
                    Return GetValue(Of String)("MailingAddress")
                End Get
                Set(ByVal value As String)
                    Me("MailingAddress") = value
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

            Public Property Occupation As String
                Get
                    Return GetValue(Of String)("Occupation")
                End Get
                Set(ByVal value As String)
                    Me("Occupation") = value
                End Set
            End Property

            Public Property OtherName As String
                Get
                    Return GetValue(Of String)("OtherName")
                End Get
                Set(ByVal value As String)
                    Me("OtherName") = value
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

            Public Property Race As String
                Get
                    Return GetValue(Of String)("Race")
                End Get
                Set(ByVal value As String)
                    Me("Race") = value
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
            ''' Risk is free text. The setter applies no list or range check, so any string,
            ''' including an empty one, is stored as given.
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
            ''' TaxDeclare and TaxDeclareCP are separate columns, and writing one leaves the other
            ''' untouched. The control-person table has TaxDeclare but no TaxDeclareCP.
            ''' </summary>
            Public Property TaxDeclare As String
                Get
                    Return GetValue(Of String)("TaxDeclare")
                End Get
                Set(ByVal value As String)
                    Me("TaxDeclare") = value
                End Set
            End Property

            Public Property TaxDeclareCP As String
                Get
                    Return GetValue(Of String)("TaxDeclareCP")
                End Get
                Set(ByVal value As String)
                    Me("TaxDeclareCP") = value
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
            ''' The q-prefixed properties sort last because ordinal ordering puts lower-case letters
            ''' after upper-case ones. qClientCode is declared near the end of the constructor's
            ''' column list.
            ''' </summary>
            Public Property qClientCode As String
                Get
                    Return GetValue(Of String)("qClientCode")
                End Get
                Set(ByVal value As String)
                    Me("qClientCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qControlPersonCode is the final column in the constructor. No relation to the
            ''' control-person table is declared in this class, so any link between the two is up to
            ''' the caller.
            ''' </summary>
            Public Property qControlPersonCode As String
                Get
                    Return GetValue(Of String)("qControlPersonCode")
                End Get
                Set(ByVal value As String)
                    Me("qControlPersonCode") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode is the first column in the constructor even though it is the last property
            ''' here. The aaAAAAddressSdf table declares a qFundCode column too, while
            ''' aaAAAAmlaControlPersonSdf has none.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
