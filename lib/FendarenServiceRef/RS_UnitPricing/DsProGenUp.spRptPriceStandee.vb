' Stand-in for the spRptPriceStandee table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Seven-column table returned by GetUnitPricingTrnByValDateWithFund for a single ValDate.
        ''' </summary>
        Public Class spRptPriceStandeeDataTable
            Inherits FendarenDataTable(Of spRptPriceStandeeRow)

            Public Sub New()
                ' Pairs are name then type: qFundCode String, qValDate DateTime, FundPrefixMap
                ' String, FundSortIndex Int32, BuyPrice Decimal, DistriStatus String,
                ' UnitCreationMethod String. Each property below reads and writes one of these
                ' names, and its VB type must match the column type for the typed getter to agree.
                MyBase.New("spRptPriceStandee", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "FundPrefixMap", GetType(String), "FundSortIndex", GetType(Int32), "BuyPrice", GetType(Decimal), "DistriStatus", GetType(String), "UnitCreationMethod", GetType(String))
            End Sub

            Public Function NewspRptPriceStandeeRow() As spRptPriceStandeeRow
                ' Returns a detached row cast to this class; the cast throws if the base table
                ' creates a different row type.
                Return CType(NewRow(), spRptPriceStandeeRow)
            End Function
        End Class

        Public Class spRptPriceStandeeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Rows are only obtainable through the table, since DataRowBuilder cannot be
                ' constructed outside System.Data.
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            Public Property FundPrefixMap As String
                Get
                    ' Reads the FundPrefixMap column by its literal name.
                    Return GetValue(Of String)("FundPrefixMap")
                End Get
                Set(ByVal value As String)
                    Me("FundPrefixMap") = value
                End Set
            End Property

            Public Property FundSortIndex As Integer
                Get
                    ' Integer here is the same CLR type as the Int32 declared for FundSortIndex in
                    ' the constructor.
                    Return GetValue(Of Integer)("FundSortIndex")
                End Get
                Set(ByVal value As Integer)
                    Me("FundSortIndex") = value
                End Set
            End Property

            Public Property BuyPrice As Decimal
                Get
                    ' BuyPrice is Decimal in this table, while UpdDormantUnitPricing sends
                    ' BuyPrice as Double, so values crossing between them are converted.
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property DistriStatus As String
                Get
                    ' DistriStatus is a String column; UpdDormantUnitPricing also takes
                    ' DistriStatus as a String.
                    Return GetValue(Of String)("DistriStatus")
                End Get
                Set(ByVal value As String)
                    Me("DistriStatus") = value
                End Set
            End Property

            Public Property UnitCreationMethod As String
                Get
                    ' Reads UnitCreationMethod as a String, unlike the UPMethod column of the
                    ' report table, which is Int32.
                    Return GetValue(Of String)("UnitCreationMethod")
                End Get
                Set(ByVal value As String)
                    Me("UnitCreationMethod") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
