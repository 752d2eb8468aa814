' Stand-in for the BoLonApplicationSdf table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        ''' <summary>
        ''' Typed table for the BoLonApplicationSdf schema. It only fixes the table name and the
        ''' column list and adds a typed row factory; storage and lookup stay in the generic
        ''' FendarenDataTable base, whose type argument ties this table to BoLonApplicationSdfRow.
        ''' </summary>
        Public Class BoLonApplicationSdfDataTable
            Inherits FendarenDataTable(Of BoLonApplicationSdfRow)

            Public Sub New()
                ' After the table name come 41 name/type pairs, one for each property of
                ' BoLonApplicationSdfRow. The row properties find columns only by these name
                ' strings, so renaming a column means changing the string here and in both the
                ' getter and setter. DateTime and Int32 are the same types as the Date and Integer
                ' the row properties use, so no conversion happens between them.
                MyBase.New("BoLonApplicationSdf", "AccPolicy", GetType(String), "AgreementDate", GetType(DateTime), "AmortPeriod", GetType(Int32), "AppDate", GetType(DateTime), "AvailExpDate", GetType(DateTime), "AvailStartDate", GetType(DateTime), "BasisPtSpread", GetType(Decimal), "CmitExpDate", GetType(DateTime), "CollateralFlag", GetType(Boolean), "CompanyCmit", GetType(Decimal), "ConstEndDate", GetType(DateTime), "DateOfSale", GetType(DateTime), "EstCloseDate", GetType(DateTime), "FinApprovalDate", GetType(DateTime), "HoldingBasis", GetType(Int32), "IntBasis", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "LeadDayNft", GetType(Int32), "LoanCallable", GetType(Boolean), "LoanNature", GetType(String), "LoanPurpose", GetType(String), "LoanType", GetType(String), "MinCmitAllowed", GetType(Decimal), "OtherTerms", GetType(String), "Price", GetType(Decimal), "ProposedLoanAmt", GetType(Decimal), "qBorrowerCode", GetType(String), "qClientBankAcc", GetType(String), "qCountryCal", GetType(String), "qCurrencyCode", GetType(String), "qLoanAccCode", GetType(String), "qSecAgentCode", GetType(String), "RateLockDate", GetType(DateTime), "Remarks", GetType(String), "RndDecPoint", GetType(Int32), "RndOption", GetType(Int32), "SaleAmount", GetType(Decimal), "Status", GetType(String), "SyndicationID", GetType(String), "TotCmitSyn", GetType(Decimal))
            End Sub

            ''' <summary>
            ''' Gives a new row already typed as BoLonApplicationSdfRow. This method does not add
            ''' the row to the table, so the caller fills the properties and then adds it.
            ''' </summary>
            Public Function NewBoLonApplicationSdfRow() As BoLonApplicationSdfRow
                ' CType only works when NewRow returns a BoLonApplicationSdfRow. Any other row
                ' type raises InvalidCastException here rather than returning Nothing.
                Return CType(NewRow(), BoLonApplicationSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property of this row wraps a lookup by column name: it reads through GetValue(Of T)
        ''' and writes through the default indexer. Each property's type must therefore match the
        ''' type declared for its column in the table constructor, e.g. Decimal for Price and
        ''' Boolean for LoanCallable.
        ''' </summary>
        Public Class BoLonApplicationSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits construction to this assembly, so outside code gets rows from
            ''' NewBoLonApplicationSdfRow and cannot call New directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccPolicy As String
                Get
                    ' The getter and setter each give the column name as a separate string
                    ' literal. A typo in either one still compiles and only fails when that
                    ' accessor runs.
                    Return GetValue(Of String)("AccPolicy")
                End Get
                Set(ByVal value As String)
                    Me("AccPolicy") = value
                End Set
            End Property

            Public Property AgreementDate As Date
                Get
                    ' The setter parameter is a value type, so assigning Nothing to AgreementDate
                    ' stores Date's default value, not an empty cell. None of the 11 Date
                    ' properties of this row can clear its column through its setter.
                    Return GetValue(Of Date)("AgreementDate")
                End Get
                Set(ByVal value As Date)
                    Me("AgreementDate") = value
                End Set
            End Property

            Public Property AmortPeriod As Integer
                Get
                    ' AmortPeriod stores an Int32. A Long or Decimal from the caller must be
                    ' narrowed to Integer before it gets here, and values above 2,147,483,647
                    ' cannot be stored.
                    Return GetValue(Of Integer)("AmortPeriod")
                End Get
                Set(ByVal value As Integer)
                    Me("AmortPeriod") = value
                End Set
            End Property

            Public Property AppDate As Date
                Get
                    Return GetValue(Of Date)("AppDate")
                End Get
                Set(ByVal value As Date)
                    Me("AppDate") = value
                End Set
            End Property

            Public Property AvailExpDate As Date
                Get
                    Return GetValue(Of Date)("AvailExpDate")
                End Get
                Set(ByVal value As Date)
                    Me("AvailExpDate") = value
                End Set
            End Property

            Public Property AvailStartDate As Date
                Get
                    Return GetValue(Of Date)("AvailStartDate")
                End Get
                Set(ByVal value As Date)
                    Me("AvailStartDate") = value
                End Set
            End Property

            Public Property BasisPtSpread As Decimal
                Get
                    ' Decimal keeps base-10 fractions exact, e.g. setting 0.1D + 0.2D stores
                    ' exactly 0.3, which a Double could not hold. The same applies to the other
                    ' six Decimal properties.
                    Return GetValue(Of Decimal)("BasisPtSpread")
                End Get
                Set(ByVal value As Decimal)
                    Me("BasisPtSpread") = value
                End Set
            End Property

            Public Property CmitExpDate As Date
                Get
                    Return GetValue(Of Date)("CmitExpDate")
                End Get
                Set(ByVal value As Date)
                    Me("CmitExpDate") = value
                End Set
            End Property

            Public Property CollateralFlag As Boolean
                Get
                    ' Only True or False can reach CollateralFlag through this setter, and
                    ' assigning Nothing to a Boolean stores False.
                    Return GetValue(Of Boolean)("CollateralFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("CollateralFlag") = value
                End Set
            End Property

            Public Property CompanyCmit As Decimal
                Get
                    Return GetValue(Of Decimal)("CompanyCmit")
                End Get
                Set(ByVal value As Decimal)
                    Me("CompanyCmit") = value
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

            Public Property DateOfSale As Date
                Get
                    Return GetValue(Of Date)("DateOfSale")
                End Get
                Set(ByVal value As Date)
                    Me("DateOfSale") = value
                End Set
            End Property

            Public Property EstCloseDate As Date
                Get
                    Return GetValue(Of Date)("EstCloseDate")
                End Get
                Set(ByVal value As Date)
                    Me("EstCloseDate") = value
                End Set
            End Property

            Public Property FinApprovalDate As Date
                Get
                    Return GetValue(Of Date)("FinApprovalDate")
                End Get
                Set(ByVal value As Date)
                    Me("FinApprovalDate") = value
                End Set
            End Property

            Public Property HoldingBasis As Integer
                Get
                    ' HoldingBasis, IntBasis, RndDecPoint and RndOption are plain Integers.
                    ' Nothing in this row limits them to a range, so any Integer, including
                    ' negatives, goes straight to the column.
                    Return GetValue(Of Integer)("HoldingBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("HoldingBasis") = value
                End Set
            End Property

            Public Property IntBasis As Integer
                Get
                    Return GetValue(Of Integer)("IntBasis")
                End Get
                Set(ByVal value As Integer)
                    Me("IntBasis") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    ' KeyInBy and KeyInDate have the same names and types as in BoLonBorrowerSdf
                    ' and BoLonSecAgentSdf, so code that stamps these two columns can use the same
                    ' names for all three tables.
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LeadDayNft As Integer
                Get
                    Return GetValue(Of Integer)("LeadDayNft")
                End Get
                Set(ByVal value As Integer)
                    Me("LeadDayNft") = value
                End Set
            End Property

            Public Property LoanCallable As Boolean
                Get
                    Return GetValue(Of Boolean)("LoanCallable")
                End Get
                Set(ByVal value As Boolean)
                    Me("LoanCallable") = value
                End Set
            End Property

            Public Property LoanNature As String
                Get
                    Return GetValue(Of String)("LoanNature")
                End Get
                Set(ByVal value As String)
                    ' The String setters pass their value on unchanged, with no trimming, case
                    ' folding or length check. Empty and very long strings reach the column as
                    ' given.
                    Me("LoanNature") = value
                End Set
            End Property

            Public Property LoanPurpose As String
                Get
                    Return GetValue(Of String)("LoanPurpose")
                End Get
                Set(ByVal value As String)
                    Me("LoanPurpose") = value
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

            Public Property MinCmitAllowed As Decimal
                Get
                    Return GetValue(Of Decimal)("MinCmitAllowed")
                End Get
                Set(ByVal value As Decimal)
                    Me("MinCmitAllowed") = value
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

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property ProposedLoanAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("ProposedLoanAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("ProposedLoanAmt") = value
                End Set
            End Property

            Public Property qBorrowerCode As String
                Get
                    ' qBorrowerCode has the same name and String type as the column in
                    ' BoLonBorrowerSdf. Matching rows across the two tables therefore means
                    ' comparing these strings exactly, because this class enforces no link between
                    ' them.
                    Return GetValue(Of String)("qBorrowerCode")
                End Get
                Set(ByVal value As String)
                    Me("qBorrowerCode") = value
                End Set
            End Property

            Public Property qClientBankAcc As String
                Get
                    Return GetValue(Of String)("qClientBankAcc")
                End Get
                Set(ByVal value As String)
                    Me("qClientBankAcc") = value
                End Set
            End Property

            Public Property qCountryCal As String
                Get
                    Return GetValue(Of String)("qCountryCal")
                End Get
                Set(ByVal value As String)
                    Me("qCountryCal") = value
                End Set
            End Property

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property qLoanAccCode As String
                Get
                    ' qLoanAccCode has the same name and String type as the column in
                    ' BoLonCollateralMst, and its values are compared the same way when relating
                    ' the two tables.
                    Return GetValue(Of String)("qLoanAccCode")
                End Get
                Set(ByVal value As String)
                    Me("qLoanAccCode") = value
                End Set
            End Property

            Public Property qSecAgentCode As String
                Get
                    ' qSecAgentCode has the same name and String type as the column in
                    ' BoLonSecAgentSdf.
                    Return GetValue(Of String)("qSecAgentCode")
                End Get
                Set(ByVal value As String)
                    Me("qSecAgentCode") = value
                End Set
            End Property

            Public Property RateLockDate As Date
                Get
                    Return GetValue(Of Date)("RateLockDate")
                End Get
                Set(ByVal value As Date)
                    ' RateLockDate is kept separately from every other date in this row, and no
                    ' setter here checks the order of dates. For example, an EstCloseDate earlier
                    ' than AppDate is stored as given.
                    Me("RateLockDate") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property RndDecPoint As Integer
                Get
                    Return GetValue(Of Integer)("RndDecPoint")
                End Get
                Set(ByVal value As Integer)
                    Me("RndDecPoint") = value
                End Set
            End Property

            Public Property RndOption As Integer
                Get
                    Return GetValue(Of Integer)("RndOption")
                End Get
                Set(ByVal value As Integer)
                    Me("RndOption") = value
                End Set
            End Property

            Public Property SaleAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("SaleAmount")
                End Get
                Set(ByVal value As Decimal)
                    ' SaleAmount is set on its own. This row computes nothing from Price,
                    ' ProposedLoanAmt or any other Decimal, so any totals must be worked out by
                    ' the caller before setting them.
                    Me("SaleAmount") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            Public Property SyndicationID As String
                Get
                    Return GetValue(Of String)("SyndicationID")
                End Get
                Set(ByVal value As String)
                    Me("SyndicationID") = value
                End Set
            End Property

            Public Property TotCmitSyn As Decimal
                Get
                    Return GetValue(Of Decimal)("TotCmitSyn")
                End Get
                Set(ByVal value As Decimal)
                    ' TotCmitSyn is the last of the 41 columns. A new column needs a new name/type
                    ' pair in the constructor and a new property here, with the same name string
                    ' in both.
                    Me("TotCmitSyn") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
