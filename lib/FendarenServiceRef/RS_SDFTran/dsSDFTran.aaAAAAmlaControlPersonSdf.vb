' Stand-in for the aaAAAAmlaControlPersonSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Typed table for aaAAAAmlaControlPersonSdf, following the same generic FendarenDataTable
        ''' pattern. It has 43 columns: 41 typed String and 2 typed DateTime (DateOfBirth and
        ''' LastKeyInDate).
        ''' </summary>
        Public Class aaAAAAmlaControlPersonSdfDataTable
            Inherits FendarenDataTable(Of aaAAAAmlaControlPersonSdfRow)

            ''' <summary>
            ''' Declares the table name and then 43 name/type pairs, starting with TaxDeclare.
            ''' Unlike the other two tables, there is no qFundCode column. The column is spelled
            ''' Othername with a lower-case n, whereas aaAAAAMLAsdf uses OtherName. Each property
            ''' below must use a name from this list, or its setter throws ArgumentException.
            ''' </summary>
            Public Sub New()
                ' The mailing columns here use the full Mailing prefix, like aaAAAAddressSdf. This
                ' table also adds Designation, RelatedName and RelatedRelationship, which the
                ' other two tables lack.
                MyBase.New("aaAAAAmlaControlPersonSdf", "TaxDeclare", GetType(String), "RelatedRelationship", GetType(String), "Principal", GetType(String), "ControlPerson", GetType(String), "Salutation", GetType(String), "Surname", GetType(String), "Firstname", GetType(String), "Othername", GetType(String), "Gender", GetType(String), "MaritalStatus", GetType(String), "Race", GetType(String), "Nationality", GetType(String), "DateOfBirth", GetType(DateTime), "Religion", GetType(String), "AnnualIncome", GetType(String), "SourceOfIncome", GetType(String), "ICNumber", GetType(String), "Occupation", GetType(String), "Tel", GetType(String), "Mobile", GetType(String), "Email", GetType(String), "Address", GetType(String), "PostCode", GetType(String), "Country", GetType(String), "State", GetType(String), "City", GetType(String), "MailingAddress", GetType(String), "MailingPostCode", GetType(String), "MailingCountry", GetType(String), "MailingState", GetType(String), "MailingCity", GetType(String), "LastKeyInBy", GetType(String), "LastKeyInDate", GetType(DateTime), "RelevantLegalName", GetType(String), "BirthCountry", GetType(String), "BirthTown", GetType(String), "ControlPLP", GetType(String), "ControlPT", GetType(String), "ControlPLA", GetType(String), "Designation", GetType(String), "Department", GetType(String), "IncomeTaxNumber", GetType(String), "RelatedName", GetType(String))
            End Sub

            ''' <summary>
            ''' Gives back a Detached row typed as aaAAAAmlaControlPersonSdfRow, which must still be
            ''' added with Rows.Add. The CType throws InvalidCastException if the base table builds
            ''' any other row class.
            ''' </summary>
            Public Function NewaaAAAAmlaControlPersonSdfRow() As aaAAAAmlaControlPersonSdfRow
                Return CType(NewRow(), aaAAAAmlaControlPersonSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with one property per declared column, 43 in all. Two are Date and the rest
        ''' are String. Each property reads through GetValue(Of T) and writes through the DataRow's
        ''' name indexer. The properties are sorted by ordinal name, not by column order.
        ''' </summary>
        Public Class aaAAAAmlaControlPersonSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend constructor fed by the DataRowBuilder that System.Data passes in while the
            ''' table builds a row. Rows come from NewaaAAAAmlaControlPersonSdfRow, not from direct
            ''' construction.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property repeats the same getter/setter pair with its column name as the
            ''' literal. Renaming a column here means changing the constructor argument and both
            ''' literals together.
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
            ''' AnnualIncome is a String column. Numeric use needs explicit parsing, and the setter
            ''' stores any text it is given.
            ''' </summary>
            Public Property AnnualIncome As String
                Get
                    Return GetValue(Of String)("AnnualIncome")
                End Get
                Set(ByVal value As String)
                    Me("AnnualIncome") = value
                End Set
            End Property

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

            Public Property City As String
                Get
                    Return GetValue(Of String)("City")
                End Get
                Set(ByVal value As String)
                    Me("City") = value
                End Set
            End Property

            ''' <summary>
            ''' ControlPLA, ControlPLP and ControlPT share their names with columns in aaAAAAMLAsdf.
            ''' Name-based copying between the two tables matches them directly.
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

            ''' <summary>
            ''' ControlPerson and Principal are separate String columns. The row does not check or
            ''' link them against any other table.
            ''' </summary>
            Public Property ControlPerson As String
                Get
                    Return GetValue(Of String)("ControlPerson")
                End Get
                Set(ByVal value As String)
                    Me("ControlPerson") = value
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
            ''' DateOfBirth is a value-type Date: reading never yields Nothing, and assigning
            ''' Nothing stores Date.MinValue instead of DBNull. A caller that needs an empty value
            ''' cannot get one through this property.
            ''' </summary>
            Public Property DateOfBirth As Date
                Get
                    Return GetValue(Of Date)("DateOfBirth")
                End Get
                Set(ByVal value As Date)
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

            ''' <summary>
            ''' Designation exists only in this table of the three, so there is no same-named column
            ''' to copy it to elsewhere.
            ''' </summary>
            Public Property Designation As String
                Get
                    Return GetValue(Of String)("Designation")
                End Get
                Set(ByVal value As String)
                    Me("Designation") = value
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

            Public Property ICNumber As String
                Get
                    Return GetValue(Of String)("ICNumber")
                End Get
                Set(ByVal value As String)
                    Me("ICNumber") = value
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
            ''' LastKeyInBy and LastKeyInDate are not filled automatically when other columns
            ''' change. The caller must set both on each edit.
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
            ''' LastKeyInDate follows the same Date rule as DateOfBirth: Nothing becomes
            ''' Date.MinValue when assigned.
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
            ''' MailingAddress and the four Mailing-prefixed columns match aaAAAAddressSdf by name.
            ''' In aaAAAAMLAsdf only MailingAddress matches, because that table uses MCity,
            ''' MCountry, MPostCode and MState.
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

            Public Property Occupation As String
                Get
                    Return GetValue(Of String)("Occupation")
                End Get
                Set(ByVal value As String)
                    Me("Occupation") = value
                End Set
            End Property

            ''' <summary>
            ''' The property and column are spelled Othername here but OtherName in aaAAAAMLAsdf. A
            ''' case-sensitive comparison of column names, such as one used when copying between
            ''' tables, will treat them as different.
            ''' </summary>
            Public Property Othername As String
                Get
                    Return GetValue(Of String)("Othername")
                End Get
                Set(ByVal value As String)
                    Me("Othername") = value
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

            Public Property Principal As String
                Get
                    Return GetValue(Of String)("Principal")
                End Get
                Set(ByVal value As String)
                    Me("Principal") = value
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
            ''' RelatedName and RelatedRelationship are independent String columns. Setting one does
            ''' not require or check the other.
            ''' </summary>
            Public Property RelatedName As String
                Get
                    Return GetValue(Of String)("RelatedName")
                End Get
                Set(ByVal value As String)
                    Me("RelatedName") = value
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

            ''' <summary>
            ''' RelevantLegalName also exists in aaAAAAMLAsdf with the same spelling, so the two
            ''' tables can exchange it by name.
            ''' </summary>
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

            ''' <summary>
            ''' State, City, Country and PostCode form the first address group, kept apart from the
            ''' Mailing-prefixed group. No setter copies values from one group to the other.
            ''' </summary>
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
            ''' TaxDeclare is the first column in the constructor. This table has no TaxDeclareCP
            ''' column, unlike aaAAAAMLAsdf, so only one declaration value is stored here.
            ''' </summary>
            Public Property TaxDeclare As String
                Get
                    Return GetValue(Of String)("TaxDeclare")
                End Get
                Set(ByVal value As String)
                    Me("TaxDeclare") = value
                End Set
            End Property

            ''' <summary>
            ''' Tel is the last property, alongside Mobile. Both are plain text with no format check
            ''' in the setter.
            ''' </summary>
            Public Property Tel As String
                Get
                    Return GetValue(Of String)("Tel")
                End Get
                Set(ByVal value As String)
                    Me("Tel") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
