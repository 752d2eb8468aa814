' Stand-in for the aaAAAFundSdfExt table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for aaAAAFundSdfExt rows. It is nested in dsSDFTran, so outside code names it
        ''' dsSDFTran.aaAAAFundSdfExtDataTable. Its base is parameterised with aaAAAFundSdfExtRow,
        ''' the same type NewaaAAAFundSdfExtRow casts its result to.
        ''' </summary>
        Public Class aaAAAFundSdfExtDataTable
            Inherits FendarenDataTable(Of aaAAAFundSdfExtRow)

            Public Sub New()
                ' The first argument is the table name, and the remaining arguments alternate a
                ' column name and a column Type, giving 30 pairs. Each of the 30 columns has a
                ' property in aaAAAFundSdfExtRow that looks it up by the exact same string. The
                ' compiler cannot catch a renamed string on either side. Int32 here is Integer in
                ' the row and DateTime is Date, so the property types match the column types.
                MyBase.New("aaAAAFundSdfExt", "AccountCAT", GetType(String), "AccountRegDate", GetType(DateTime), "IndividualInstitutionRank", GetType(String), "DistributionChannel", GetType(String), "WholesaleFlag", GetType(Boolean), "DormantAlert", GetType(String), "NetWorthMillion", GetType(String), "TimeHorizon", GetType(String), "RiskAppetite", GetType(String), "Cashflow", GetType(String), "EPFFlag", GetType(Boolean), "EPFInvestmentCode", GetType(String), "WrapFlag", GetType(Boolean), "WrapFee", GetType(String), "PRSFlag", GetType(Boolean), "PRSMainFund", GetType(String), "PPAAccountNo", GetType(String), "DiscretionaryFlag", GetType(Int32), "CommissionCat", GetType(String), "ForceSell", GetType(Boolean), "TIN", GetType(String), "SSTNo", GetType(String), "RegistrationNo", GetType(String), "MSICCode", GetType(String), "ClassficationCode", GetType(String), "TaxType", GetType(String), "IdentityType", GetType(String), "EinvoiceFlag", GetType(Int32), "AuthorizationToSign", GetType(String), "qFundCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base NewRow result to the typed row. The cast holds only while the base
            ''' builds aaAAAFundSdfExtRow instances, and CType throws InvalidCastException
            ''' otherwise. The row is only created here; this method does not add it to the table.
            ''' </summary>
            Public Function NewaaAAAFundSdfExtRow() As aaAAAFundSdfExtRow
                Return CType(NewRow(), aaAAAFundSdfExtRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row: each getter reads through the base GetValue(Of T) and each setter writes
        ''' through the string-keyed default indexer. Properties are listed in ordinal name order,
        ''' so qFundCode comes last, while the columns keep the constructor's order. That difference
        ''' has no effect, because every access goes by column name.
        ''' </summary>
        Public Class aaAAAFundSdfExtRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, so only this assembly can call it. A DataRowBuilder comes from the
            ''' System.Data table machinery when a table creates a row, so callers obtain rows from
            ''' NewaaAAAFundSdfExtRow rather than constructing them.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccountCAT As String
                Get
                    ' Converting the stored value to String is left entirely to GetValue(Of
                    ' String); this getter adds no check of its own.
                    Return GetValue(Of String)("AccountCAT")
                End Get
                Set(ByVal value As String)
                    ' Uses the same literal as the getter, and both must equal the "AccountCAT"
                    ' column name given to the table constructor.
                    Me("AccountCAT") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is VB's name for System.DateTime, which is the column's declared type, so the
            ''' setter stores a value of exactly that type.
            ''' </summary>
            Public Property AccountRegDate As Date
                Get
                    Return GetValue(Of Date)("AccountRegDate")
                End Get
                Set(ByVal value As Date)
                    Me("AccountRegDate") = value
                End Set
            End Property

            Public Property AuthorizationToSign As String
                Get
                    Return GetValue(Of String)("AuthorizationToSign")
                End Get
                Set(ByVal value As String)
                    Me("AuthorizationToSign") = value
                End Set
            End Property

            Public Property Cashflow As String
                Get
                    Return GetValue(Of String)("Cashflow")
                End Get
                Set(ByVal value As String)
                    Me("Cashflow") = value
                End Set
            End Property

            ''' <summary>
            ''' The property, its getter and its setter all use the spelling ClassficationCode, as
            ''' the column does. Changing the spelling in one place alone makes that lookup fail for
            ''' this column.
            ''' </summary>
            Public Property ClassficationCode As String
                Get
                    Return GetValue(Of String)("ClassficationCode")
                End Get
                Set(ByVal value As String)
                    Me("ClassficationCode") = value
                End Set
            End Property

            Public Property CommissionCat As String
                Get
                    Return GetValue(Of String)("CommissionCat")
                End Get
                Set(ByVal value As String)
                    Me("CommissionCat") = value
                End Set
            End Property

            ''' <summary>
            ''' An Integer column, unlike the Boolean flags such as EPFFlag. In VB, CInt(True) is
            ''' -1, so converting a Boolean into this property stores -1, not 1.
            ''' </summary>
            Public Property DiscretionaryFlag As Integer
                Get
                    Return GetValue(Of Integer)("DiscretionaryFlag")
                End Get
                Set(ByVal value As Integer)
                    ' No range is applied on set; any Integer, including negatives, is written as
                    ' given.
                    Me("DiscretionaryFlag") = value
                End Set
            End Property

            Public Property DistributionChannel As String
                Get
                    Return GetValue(Of String)("DistributionChannel")
                End Get
                Set(ByVal value As String)
                    Me("DistributionChannel") = value
                End Set
            End Property

            Public Property DormantAlert As String
                Get
                    Return GetValue(Of String)("DormantAlert")
                End Get
                Set(ByVal value As String)
                    Me("DormantAlert") = value
                End Set
            End Property

            ''' <summary>
            ''' One of five Boolean columns, together with WholesaleFlag, WrapFlag, PRSFlag and
            ''' ForceSell. The setter's Boolean parameter means only True or False can be written
            ''' through it.
            ''' </summary>
            Public Property EPFFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("EPFFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("EPFFlag") = value
                End Set
            End Property

            Public Property EPFInvestmentCode As String
                Get
                    Return GetValue(Of String)("EPFInvestmentCode")
                End Get
                Set(ByVal value As String)
                    Me("EPFInvestmentCode") = value
                End Set
            End Property

            ''' <summary>
            ''' An Int32 column like DiscretionaryFlag, so the same -1 result applies when a Boolean
            ''' is converted into it.
            ''' </summary>
            Public Property EinvoiceFlag As Integer
                Get
                    Return GetValue(Of Integer)("EinvoiceFlag")
                End Get
                Set(ByVal value As Integer)
                    ' Stored exactly as given; nothing here restricts the value to 0 or 1.
                    Me("EinvoiceFlag") = value
                End Set
            End Property

            Public Property ForceSell As Boolean
                Get
                    Return GetValue(Of Boolean)("ForceSell")
                End Get
                Set(ByVal value As Boolean)
                    Me("ForceSell") = value
                End Set
            End Property

            Public Property IdentityType As String
                Get
                    Return GetValue(Of String)("IdentityType")
                End Get
                Set(ByVal value As String)
                    Me("IdentityType") = value
                End Set
            End Property

            Public Property IndividualInstitutionRank As String
                Get
                    Return GetValue(Of String)("IndividualInstitutionRank")
                End Get
                Set(ByVal value As String)
                    Me("IndividualInstitutionRank") = value
                End Set
            End Property

            Public Property MSICCode As String
                Get
                    Return GetValue(Of String)("MSICCode")
                End Get
                Set(ByVal value As String)
                    Me("MSICCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as text, so callers must parse it before doing arithmetic. Compared as
            ''' strings, "10" sorts before "9".
            ''' </summary>
            Public Property NetWorthMillion As String
                Get
                    Return GetValue(Of String)("NetWorthMillion")
                End Get
                Set(ByVal value As String)
                    ' No numeric validation is done on set; any string, including one that is not
                    ' a number, is accepted.
                    Me("NetWorthMillion") = value
                End Set
            End Property

            Public Property PPAAccountNo As String
                Get
                    Return GetValue(Of String)("PPAAccountNo")
                End Get
                Set(ByVal value As String)
                    Me("PPAAccountNo") = value
                End Set
            End Property

            Public Property PRSFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("PRSFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("PRSFlag") = value
                End Set
            End Property

            Public Property PRSMainFund As String
                Get
                    Return GetValue(Of String)("PRSMainFund")
                End Get
                Set(ByVal value As String)
                    Me("PRSMainFund") = value
                End Set
            End Property

            Public Property RegistrationNo As String
                Get
                    Return GetValue(Of String)("RegistrationNo")
                End Get
                Set(ByVal value As String)
                    Me("RegistrationNo") = value
                End Set
            End Property

            Public Property RiskAppetite As String
                Get
                    Return GetValue(Of String)("RiskAppetite")
                End Get
                Set(ByVal value As String)
                    Me("RiskAppetite") = value
                End Set
            End Property

            Public Property SSTNo As String
                Get
                    Return GetValue(Of String)("SSTNo")
                End Get
                Set(ByVal value As String)
                    Me("SSTNo") = value
                End Set
            End Property

            ''' <summary>
            ''' The same column name and String type appear in the aaAAATaxPayerSdf table.
            ''' </summary>
            Public Property TIN As String
                Get
                    Return GetValue(Of String)("TIN")
                End Get
                Set(ByVal value As String)
                    Me("TIN") = value
                End Set
            End Property

            Public Property TaxType As String
                Get
                    Return GetValue(Of String)("TaxType")
                End Get
                Set(ByVal value As String)
                    Me("TaxType") = value
                End Set
            End Property

            Public Property TimeHorizon As String
                Get
                    Return GetValue(Of String)("TimeHorizon")
                End Get
                Set(ByVal value As String)
                    Me("TimeHorizon") = value
                End Set
            End Property

            Public Property WholesaleFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("WholesaleFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("WholesaleFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Like NetWorthMillion, this is a String column, so a fee amount is kept as text and
            ''' is not checked as a number.
            ''' </summary>
            Public Property WrapFee As String
                Get
                    Return GetValue(Of String)("WrapFee")
                End Get
                Set(ByVal value As String)
                    Me("WrapFee") = value
                End Set
            End Property

            Public Property WrapFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("WrapFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("WrapFlag") = value
                End Set
            End Property

            ''' <summary>
            ''' Same column name and String type as qFundCode in aaAAAFundSdfLookUp and
            ''' paaAAAFundSdfLookUp.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    ' This literal must keep the lower-case leading q to match the column name
                    ' exactly.
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
