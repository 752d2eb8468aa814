' Stand-in for the _AgentSdf table of the typed dataset DsProAgyBo (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class DsProAgyBo

        ''' <summary>
        ''' Declares no fields of its own, so the whole _AgentSdf schema comes from the single base
        ''' constructor call below, and New_AgentSdfRow is the typed way to obtain a row for it.
        ''' </summary>
        Public Class _AgentSdfDataTable
            Inherits FendarenDataTable(Of _AgentSdfRow)

            Public Sub New()
                ' The base constructor takes the table name and then alternating column-name and
                ' type arguments, so every name must sit directly before its type; dropping or
                ' swapping one argument shifts every later pair. Sixty-six columns are declared,
                ' all String except Bumi (Boolean), CrSettlementLag (Int32) and the five DateTime
                ' columns DOB, GSTRegDate, KeyInDate, StartDate and TerminationDate. The typed
                ' properties below rely on each declared type agreeing with the Of type they pass
                ' to GetValue.
                MyBase.New("_AgentSdf", "Address", GetType(String), "Address2", GetType(String), "Address3", GetType(String), "Address4", GetType(String), "Address5", GetType(String), "AgentName", GetType(String), "BankAccount1", GetType(String), "BankAccount2", GetType(String), "Bumi", GetType(Boolean), "CompTINNo", GetType(String), "ContactPerson", GetType(String), "CrSettlementLag", GetType(Int32), "Designation", GetType(String), "DOB", GetType(DateTime), "Email", GetType(String), "EmployerBusinessAddress", GetType(String), "EmployerBusinessAddress2", GetType(String), "EmployerBusinessAddress3", GetType(String), "EmployerBusinessAddress4", GetType(String), "EmployerContact", GetType(String), "EmployerName", GetType(String), "Fax", GetType(String), "FXSource", GetType(String), "GSTRegDate", GetType(DateTime), "GSTRegNo", GetType(String), "ICNumber", GetType(String), "IncorporationNo", GetType(String), "IndTINNo", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Leader", GetType(String), "MailAddress", GetType(String), "MailAddress2", GetType(String), "MailAddress3", GetType(String), "MailAddress4", GetType(String), "MailAddress5", GetType(String), "Mobile", GetType(String), "qAccessAgent", GetType(String), "qAgencyCode", GetType(String), "qAgentCode", GetType(String), "qAgentComCategory", GetType(String), "qAgentGroup", GetType(String), "qAgentType", GetType(String), "qBranchCode", GetType(String), "qCompanyID", GetType(String), "Race", GetType(String), "Rank", GetType(String), "Recruiter", GetType(String), "ReferralType", GetType(String), "Salutation", GetType(String), "SecContactPerson", GetType(String), "SecDesignation", GetType(String), "SecEmail", GetType(String), "SecICNumber", GetType(String), "SecMobile", GetType(String), "SecTel", GetType(String), "Sex", GetType(String), "StartDate", GetType(DateTime), "Status", GetType(String), "SubAgentType", GetType(String), "SuspendPaymentFlag", GetType(String), "Tel", GetType(String), "TerminationDate", GetType(DateTime), "TrailerFlag", GetType(String), "Upline", GetType(String), "WithholdingTaxFlag", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException when NewRow returns anything other than an
            ''' _AgentSdfRow, so this depends on the base table creating rows of its row type
            ''' argument; callers then receive a typed row without casting themselves.
            ''' </summary>
            Public Function New_AgentSdfRow() As _AgentSdfRow
                Return CType(NewRow(), _AgentSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed view over one _AgentSdf row: each property reads through GetValue(Of T) and writes
        ''' through the string indexer, both keyed by a column name that must match the one declared
        ''' in the table constructor, with the property type matching the declared column type.
        ''' </summary>
        Public Class _AgentSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits construction to this assembly, and DataRowBuilder has no public
            ''' constructor, so code elsewhere obtains rows through New_AgentSdfRow on the table.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Address As String
                Get
                    ' The key is a plain string, so a misspelt or renamed column compiles fine and
                    ' fails only when this getter or its setter runs; rename the constructor entry
                    ' and both strings together.
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    ' Writes the value as given, with no trimming, length check or empty-string
                    ' handling in this class.
                    Me("Address") = value
                End Set
            End Property

            Public Property Address2 As String
                Get
                    Return GetValue(Of String)("Address2")
                End Get
                Set(ByVal value As String)
                    Me("Address2") = value
                End Set
            End Property

            Public Property Address3 As String
                Get
                    Return GetValue(Of String)("Address3")
                End Get
                Set(ByVal value As String)
                    Me("Address3") = value
                End Set
            End Property

            Public Property Address4 As String
                Get
                    Return GetValue(Of String)("Address4")
                End Get
                Set(ByVal value As String)
                    Me("Address4") = value
                End Set
            End Property

            ''' <summary>
            ''' Last of five address lines; a sixth would need a new name-type pair in the
            ''' constructor as well as a property here, since these accessors only reach columns by
            ''' name.
            ''' </summary>
            Public Property Address5 As String
                Get
                    Return GetValue(Of String)("Address5")
                End Get
                Set(ByVal value As String)
                    Me("Address5") = value
                End Set
            End Property

            Public Property AgentName As String
                Get
                    ' Returns whatever GetValue(Of String) yields for the stored value, so the
                    ' base row's handling of an unset column decides what callers see here and in
                    ' every other String getter.
                    Return GetValue(Of String)("AgentName")
                End Get
                Set(ByVal value As String)
                    Me("AgentName") = value
                End Set
            End Property

            ''' <summary>
            ''' BankAccount1 and BankAccount2 are separate columns; setting one never touches the
            ''' other, and nothing here requires the second to be empty or filled when the first is.
            ''' </summary>
            Public Property BankAccount1 As String
                Get
                    Return GetValue(Of String)("BankAccount1")
                End Get
                Set(ByVal value As String)
                    Me("BankAccount1") = value
                End Set
            End Property

            Public Property BankAccount2 As String
                Get
                    Return GetValue(Of String)("BankAccount2")
                End Get
                Set(ByVal value As String)
                    Me("BankAccount2") = value
                End Set
            End Property

            ''' <summary>
            ''' The only Boolean column. The property type is a value type, so assigning Nothing in
            ''' VB passes False to the setter, and a not-set state cannot be written through this
            ''' property.
            ''' </summary>
            Public Property Bumi As Boolean
                Get
                    ' The Of Boolean type matches the GetType(Boolean) declared for Bumi in the
                    ' table constructor; changing one without the other leaves the two out of
                    ' step.
                    Return GetValue(Of Boolean)("Bumi")
                End Get
                Set(ByVal value As Boolean)
                    Me("Bumi") = value
                End Set
            End Property

            ''' <summary>
            ''' Held as String rather than a number, so leading zeros and separators in the stored
            ''' text come back unchanged on a read.
            ''' </summary>
            Public Property CompTINNo As String
                Get
                    Return GetValue(Of String)("CompTINNo")
                End Get
                Set(ByVal value As String)
                    Me("CompTINNo") = value
                End Set
            End Property

            ''' <summary>
            ''' ContactPerson has a counterpart in SecContactPerson further down; the two are
            ''' distinct columns and neither property copies into the other.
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
            ''' Declared as Int32 in the constructor; VB Integer is the same type, so GetValue(Of
            ''' Integer) asks for exactly the stored type. Assigning Nothing passes 0, which reads
            ''' back the same as a real lag of 0.
            ''' </summary>
            Public Property CrSettlementLag As Integer
                Get
                    Return GetValue(Of Integer)("CrSettlementLag")
                End Get
                Set(ByVal value As Integer)
                    Me("CrSettlementLag") = value
                End Set
            End Property

            Public Property Designation As String
                Get
                    Return GetValue(Of String)("Designation")
                End Get
                Set(ByVal value As String)
                    Me("Designation") = value
                End Set
            End Property

            ''' <summary>
            ''' First of five Date columns. VB Date is System.DateTime, matching GetType(DateTime)
            ''' in the constructor; because Date is a value type, assigning Nothing passes
            ''' Date.MinValue to the setter rather than clearing the column.
            ''' </summary>
            Public Property DOB As Date
                Get
                    Return GetValue(Of Date)("DOB")
                End Get
                Set(ByVal value As Date)
                    ' No time-zone or date-only conversion happens in this class before the value
                    ' is written, so any normalisation of the time part is up to the caller.
                    Me("DOB") = value
                End Set
            End Property

            Public Property Email As String
                Get
                    ' Free text; this class applies no format check to Email or SecEmail.
                    Return GetValue(Of String)("Email")
                End Get
                Set(ByVal value As String)
                    Me("Email") = value
                End Set
            End Property

            ''' <summary>
            ''' Only four employer address lines, one fewer than the Address and MailAddress groups,
            ''' so code copying between these groups must drop or merge the fifth line.
            ''' </summary>
            Public Property EmployerBusinessAddress As String
                Get
                    Return GetValue(Of String)("EmployerBusinessAddress")
                End Get
                Set(ByVal value As String)
                    Me("EmployerBusinessAddress") = value
                End Set
            End Property

            Public Property EmployerBusinessAddress2 As String
                Get
                    Return GetValue(Of String)("EmployerBusinessAddress2")
                End Get
                Set(ByVal value As String)
                    Me("EmployerBusinessAddress2") = value
                End Set
            End Property

            Public Property EmployerBusinessAddress3 As String
                Get
                    Return GetValue(Of String)("EmployerBusinessAddress3")
                End Get
                Set(ByVal value As String)
                    Me("EmployerBusinessAddress3") = value
                End Set
            End Property

            Public Property EmployerBusinessAddress4 As String
                Get
                    Return GetValue(Of String)("EmployerBusinessAddress4")
                End Get
                Set(ByVal value As String)
                    Me("EmployerBusinessAddress4") = value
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

            Public Property EmployerName As String
                Get
                    ' Like the other String properties, EmployerName has no length limit or
                    ' required-value check in this class.
                    Return GetValue(Of String)("EmployerName")
                End Get
                Set(ByVal value As String)
                    Me("EmployerName") = value
                End Set
            End Property

            Public Property Fax As String
                Get
                    Return GetValue(Of String)("Fax")
                End Get
                Set(ByVal value As String)
                    Me("Fax") = value
                End Set
            End Property

            Public Property FXSource As String
                Get
                    ' FXSource is free text; the row does not check it against any list of allowed
                    ' values.
                    Return GetValue(Of String)("FXSource")
                End Get
                Set(ByVal value As String)
                    Me("FXSource") = value
                End Set
            End Property

            ''' <summary>
            ''' Same Date rules as DOB: a Nothing assignment arrives as Date.MinValue, which this
            ''' getter then returns like any other stored date.
            ''' </summary>
            Public Property GSTRegDate As Date
                Get
                    Return GetValue(Of Date)("GSTRegDate")
                End Get
                Set(ByVal value As Date)
                    Me("GSTRegDate") = value
                End Set
            End Property

            ''' <summary>
            ''' GSTRegNo and GSTRegDate are independent; nothing here requires both to be set
            ''' together or clears one when the other changes.
            ''' </summary>
            Public Property GSTRegNo As String
                Get
                    Return GetValue(Of String)("GSTRegNo")
                End Get
                Set(ByVal value As String)
                    Me("GSTRegNo") = value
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

            ''' <summary>
            ''' IncorporationNo, CompTINNo and IndTINNo are separate String columns; each property
            ''' reads and writes only its own column name.
            ''' </summary>
            Public Property IncorporationNo As String
                Get
                    Return GetValue(Of String)("IncorporationNo")
                End Get
                Set(ByVal value As String)
                    Me("IncorporationNo") = value
                End Set
            End Property

            Public Property IndTINNo As String
                Get
                    Return GetValue(Of String)("IndTINNo")
                End Get
                Set(ByVal value As String)
                    Me("IndTINNo") = value
                End Set
            End Property

            ''' <summary>
            ''' Nothing in this class fills KeyInBy or KeyInDate automatically; both keep whatever
            ''' value was last assigned.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    ' Read with GetValue(Of Date), matching the DateTime column type; see DOB for
                    ' how Nothing behaves on the setter.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Leader is a plain String; the row checks it against no other column or row, and the
            ''' same holds for Recruiter and Upline.
            ''' </summary>
            Public Property Leader As String
                Get
                    Return GetValue(Of String)("Leader")
                End Get
                Set(ByVal value As String)
                    Me("Leader") = value
                End Set
            End Property

            ''' <summary>
            ''' MailAddress through MailAddress5 are a second set of five lines parallel to Address
            ''' through Address5; the row never copies one set into the other.
            ''' </summary>
            Public Property MailAddress As String
                Get
                    Return GetValue(Of String)("MailAddress")
                End Get
                Set(ByVal value As String)
                    Me("MailAddress") = value
                End Set
            End Property

            Public Property MailAddress2 As String
                Get
                    Return GetValue(Of String)("MailAddress2")
                End Get
                Set(ByVal value As String)
                    Me("MailAddress2") = value
                End Set
            End Property

            Public Property MailAddress3 As String
                Get
                    Return GetValue(Of String)("MailAddress3")
                End Get
                Set(ByVal value As String)
                    Me("MailAddress3") = value
                End Set
            End Property

            Public Property MailAddress4 As String
                Get
                    Return GetValue(Of String)("MailAddress4")
                End Get
                Set(ByVal value As String)
                    Me("MailAddress4") = value
                End Set
            End Property

            Public Property MailAddress5 As String
                Get
                    Return GetValue(Of String)("MailAddress5")
                End Get
                Set(ByVal value As String)
                    Me("MailAddress5") = value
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

            ''' <summary>
            ''' The q-prefixed columns run from qAccessAgent to qCompanyID in the constructor list
            ''' and behave like every other String property here.
            ''' </summary>
            Public Property qAccessAgent As String
                Get
                    Return GetValue(Of String)("qAccessAgent")
                End Get
                Set(ByVal value As String)
                    Me("qAccessAgent") = value
                End Set
            End Property

            Public Property qAgencyCode As String
                Get
                    Return GetValue(Of String)("qAgencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgencyCode") = value
                End Set
            End Property

            ''' <summary>
            ''' A column of the same name exists in _AgentPaymentTrn, but the two tables share no
            ''' code here; keeping their values consistent is left to callers.
            ''' </summary>
            Public Property qAgentCode As String
                Get
                    Return GetValue(Of String)("qAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qAgentCode") = value
                End Set
            End Property

            Public Property qAgentComCategory As String
                Get
                    Return GetValue(Of String)("qAgentComCategory")
                End Get
                Set(ByVal value As String)
                    Me("qAgentComCategory") = value
                End Set
            End Property

            Public Property qAgentGroup As String
                Get
                    Return GetValue(Of String)("qAgentGroup")
                End Get
                Set(ByVal value As String)
                    Me("qAgentGroup") = value
                End Set
            End Property

            Public Property qAgentType As String
                Get
                    Return GetValue(Of String)("qAgentType")
                End Get
                Set(ByVal value As String)
                    Me("qAgentType") = value
                End Set
            End Property

            Public Property qBranchCode As String
                Get
                    Return GetValue(Of String)("qBranchCode")
                End Get
                Set(ByVal value As String)
                    Me("qBranchCode") = value
                End Set
            End Property

            Public Property qCompanyID As String
                Get
                    ' Properties appear in the same order as the constructor's column list, so a
                    ' column without a property shows as a gap in that sequence.
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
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

            Public Property Rank As String
                Get
                    Return GetValue(Of String)("Rank")
                End Get
                Set(ByVal value As String)
                    Me("Rank") = value
                End Set
            End Property

            Public Property Recruiter As String
                Get
                    Return GetValue(Of String)("Recruiter")
                End Get
                Set(ByVal value As String)
                    Me("Recruiter") = value
                End Set
            End Property

            ''' <summary>
            ''' ReferralType is stored as unrestricted String; no allowed-value list exists in this
            ''' class.
            ''' </summary>
            Public Property ReferralType As String
                Get
                    Return GetValue(Of String)("ReferralType")
                End Get
                Set(ByVal value As String)
                    Me("ReferralType") = value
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
            ''' SecContactPerson through SecTel form a second contact set matching ContactPerson,
            ''' Designation, Email, ICNumber, Mobile and Tel; each is its own column.
            ''' </summary>
            Public Property SecContactPerson As String
                Get
                    Return GetValue(Of String)("SecContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("SecContactPerson") = value
                End Set
            End Property

            Public Property SecDesignation As String
                Get
                    Return GetValue(Of String)("SecDesignation")
                End Get
                Set(ByVal value As String)
                    Me("SecDesignation") = value
                End Set
            End Property

            Public Property SecEmail As String
                Get
                    Return GetValue(Of String)("SecEmail")
                End Get
                Set(ByVal value As String)
                    Me("SecEmail") = value
                End Set
            End Property

            ''' <summary>
            ''' SecICNumber has the same String handling as ICNumber; setting either leaves the
            ''' other unchanged.
            ''' </summary>
            Public Property SecICNumber As String
                Get
                    Return GetValue(Of String)("SecICNumber")
                End Get
                Set(ByVal value As String)
                    Me("SecICNumber") = value
                End Set
            End Property

            Public Property SecMobile As String
                Get
                    Return GetValue(Of String)("SecMobile")
                End Get
                Set(ByVal value As String)
                    Me("SecMobile") = value
                End Set
            End Property

            Public Property SecTel As String
                Get
                    Return GetValue(Of String)("SecTel")
                End Get
                Set(ByVal value As String)
                    Me("SecTel") = value
                End Set
            End Property

            Public Property Sex As String
                Get
                    Return GetValue(Of String)("Sex")
                End Get
                Set(ByVal value As String)
                    Me("Sex") = value
                End Set
            End Property

            ''' <summary>
            ''' StartDate and TerminationDate are independent Date columns; nothing here checks that
            ''' one precedes the other, and neither value-type setter can write an empty date.
            ''' </summary>
            Public Property StartDate As Date
                Get
                    Return GetValue(Of Date)("StartDate")
                End Get
                Set(ByVal value As Date)
                    Me("StartDate") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    ' Status is returned exactly as stored; no case folding or trimming is applied
                    ' before callers compare it.
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            Public Property SubAgentType As String
                Get
                    Return GetValue(Of String)("SubAgentType")
                End Get
                Set(ByVal value As String)
                    Me("SubAgentType") = value
                End Set
            End Property

            ''' <summary>
            ''' SuspendPaymentFlag, TrailerFlag and WithholdingTaxFlag are String columns, unlike
            ''' the Boolean Bumi, so callers compare text values and this row converts nothing.
            ''' </summary>
            Public Property SuspendPaymentFlag As String
                Get
                    Return GetValue(Of String)("SuspendPaymentFlag")
                End Get
                Set(ByVal value As String)
                    Me("SuspendPaymentFlag") = value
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
            ''' Same value-type rule as the other Date properties: assigning Nothing writes
            ''' Date.MinValue instead of leaving the termination date empty.
            ''' </summary>
            Public Property TerminationDate As Date
                Get
                    Return GetValue(Of Date)("TerminationDate")
                End Get
                Set(ByVal value As Date)
                    Me("TerminationDate") = value
                End Set
            End Property

            Public Property TrailerFlag As String
                Get
                    Return GetValue(Of String)("TrailerFlag")
                End Get
                Set(ByVal value As String)
                    Me("TrailerFlag") = value
                End Set
            End Property

            Public Property Upline As String
                Get
                    Return GetValue(Of String)("Upline")
                End Get
                Set(ByVal value As String)
                    Me("Upline") = value
                End Set
            End Property

            ''' <summary>
            ''' Last column in the constructor list; adding a column means appending a name-type
            ''' pair there and a property here that uses the identical name string.
            ''' </summary>
            Public Property WithholdingTaxFlag As String
                Get
                    Return GetValue(Of String)("WithholdingTaxFlag")
                End Get
                Set(ByVal value As String)
                    Me("WithholdingTaxFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
