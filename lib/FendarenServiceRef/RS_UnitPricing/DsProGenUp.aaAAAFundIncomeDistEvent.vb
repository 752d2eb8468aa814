' Stand-in for the aaAAAFundIncomeDistEvent table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        Public Class aaAAAFundIncomeDistEventDataTable
            Inherits FendarenDataTable(Of aaAAAFundIncomeDistEventRow)

            Public Sub New()
                MyBase.New("aaAAAFundIncomeDistEvent", "qEventID", GetType(String), "qFundCode", GetType(String), "SupplierCode", GetType(String), "Description", GetType(String), "DistType", GetType(String), "DistNo", GetType(Int32), "EntitlementDate", GetType(DateTime), "ExDate", GetType(DateTime), "PaymentDate", GetType(DateTime), "CumPrice", GetType(Decimal), "ExPrice", GetType(Decimal), "GrossDistPerUnit", GetType(Decimal), "DistributionPerUnit", GetType(Decimal), "NAVBeforeDistribution", GetType(Decimal), "NAVAfterDistribution", GetType(Decimal), "ReinvestAmt", GetType(Decimal), "TotalUnits", GetType(Decimal), "TaxableIncome", GetType(Decimal), "TaxRate", GetType(Decimal), "LocalTaxation", GetType(Decimal), "ForeignTaxation", GetType(Decimal), "NonAllowableExp", GetType(Decimal), "NonTaxableInc", GetType(Decimal), "DividendEqualization", GetType(Decimal), "TotalDistribution", GetType(Decimal), "WTHTaxRate", GetType(Decimal), "WTHTaxUnit", GetType(Decimal), "WTHTaxAmt", GetType(Decimal), "NetDistAmount", GetType(Decimal), "UnitSplitFactor", GetType(Decimal), "ReInvestDate", GetType(DateTime), "ReinvestUnit", GetType(Decimal), "Status", GetType(String), "StatusDesc", GetType(String), "LastKeyInBy", GetType(String), "LastKeyInDate", GetType(DateTime), "LastApprovedBy", GetType(String), "LastApprovedDate", GetType(DateTime))
                SetPrimaryKey("qEventID")
            End Sub

            Public Function NewaaAAAFundIncomeDistEventRow() As aaAAAFundIncomeDistEventRow
                Return CType(NewRow(), aaAAAFundIncomeDistEventRow)
            End Function
        End Class

        Public Class aaAAAFundIncomeDistEventRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Built only by the table through the builder. NewaaAAAFundIncomeDistEventRow is the
            ''' public way to get one.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qEventID As String
                Get
                    Return GetValue(Of String)("qEventID")
                End Get
                Set(ByVal value As String)
                    ' qEventID alone is the key, so each event id may occur once. Changing it on
                    ' an added row changes the key it is stored under.
                    Me("qEventID") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    ' qFundCode is not in this table's key. Many events may share one fund code,
                    ' unlike the pricing table, where qFundCode is part of the key.
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property SupplierCode As String
                Get
                    Return GetValue(Of String)("SupplierCode")
                End Get
                Set(ByVal value As String)
                    ' SupplierCode and Description are plain Strings. Nothing in the class
                    ' validates them.
                    Me("SupplierCode") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property DistType As String
                Get
                    Return GetValue(Of String)("DistType")
                End Get
                Set(ByVal value As String)
                    ' DistType is a String, while DistNo is Int32. The two are stored
                    ' independently.
                    Me("DistType") = value
                End Set
            End Property

            Public Property DistNo As Integer
                Get
                    Return GetValue(Of Integer)("DistNo")
                End Get
                Set(ByVal value As Integer)
                    ' Integer maps to the Int32 column. Assigning Nothing stores 0.
                    Me("DistNo") = value
                End Set
            End Property

            Public Property EntitlementDate As Date
                Get
                    Return GetValue(Of Date)("EntitlementDate")
                End Get
                Set(ByVal value As Date)
                    ' EntitlementDate, ExDate and PaymentDate are three independent DateTime
                    ' columns. The class does not require any order among them.
                    Me("EntitlementDate") = value
                End Set
            End Property

            Public Property ExDate As Date
                Get
                    Return GetValue(Of Date)("ExDate")
                End Get
                Set(ByVal value As Date)
                    Me("ExDate") = value
                End Set
            End Property

            Public Property PaymentDate As Date
                Get
                    Return GetValue(Of Date)("PaymentDate")
                End Get
                Set(ByVal value As Date)
                    ' Assigning Nothing stores Date.MinValue. Callers that read that value back
                    ' get a real date, not an empty one.
                    Me("PaymentDate") = value
                End Set
            End Property

            Public Property CumPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("CumPrice")
                End Get
                Set(ByVal value As Decimal)
                    ' CumPrice and ExPrice are separate Decimal columns. Neither is derived from
                    ' the other here.
                    Me("CumPrice") = value
                End Set
            End Property

            Public Property ExPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("ExPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExPrice") = value
                End Set
            End Property

            Public Property GrossDistPerUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("GrossDistPerUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("GrossDistPerUnit") = value
                End Set
            End Property

            Public Property DistributionPerUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("DistributionPerUnit")
                End Get
                Set(ByVal value As Decimal)
                    ' DistributionPerUnit is stored alongside GrossDistPerUnit. This class
                    ' computes no relation between them.
                    Me("DistributionPerUnit") = value
                End Set
            End Property

            Public Property NAVBeforeDistribution As Decimal
                Get
                    Return GetValue(Of Decimal)("NAVBeforeDistribution")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAVBeforeDistribution") = value
                End Set
            End Property

            Public Property NAVAfterDistribution As Decimal
                Get
                    Return GetValue(Of Decimal)("NAVAfterDistribution")
                End Get
                Set(ByVal value As Decimal)
                    ' NAVBeforeDistribution and NAVAfterDistribution are set by callers. The row
                    ' does not compute one from the other.
                    Me("NAVAfterDistribution") = value
                End Set
            End Property

            Public Property ReinvestAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("ReinvestAmt")
                End Get
                Set(ByVal value As Decimal)
                    ' ReinvestAmt is Decimal. The related ReinvestUnit and ReInvestDate columns
                    ' are set through their own properties.
                    Me("ReinvestAmt") = value
                End Set
            End Property

            Public Property TotalUnits As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalUnits")
                End Get
                Set(ByVal value As Decimal)
                    ' TotalUnits here is a column of this event table. It is not linked to the
                    ' TotalUnits column of the pricing table.
                    Me("TotalUnits") = value
                End Set
            End Property

            Public Property TaxableIncome As Decimal
                Get
                    Return GetValue(Of Decimal)("TaxableIncome")
                End Get
                Set(ByVal value As Decimal)
                    ' The tax-related Decimal columns each store what the caller passes. Nothing
                    ' here sums or checks them against TotalDistribution.
                    Me("TaxableIncome") = value
                End Set
            End Property

            Public Property TaxRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TaxRate")
                End Get
                Set(ByVal value As Decimal)
                    ' TaxRate is Decimal. A value such as 0.1 is held exactly, unlike the Double
                    ' columns of the pricing table.
                    Me("TaxRate") = value
                End Set
            End Property

            Public Property LocalTaxation As Decimal
                Get
                    Return GetValue(Of Decimal)("LocalTaxation")
                End Get
                Set(ByVal value As Decimal)
                    Me("LocalTaxation") = value
                End Set
            End Property

            Public Property ForeignTaxation As Decimal
                Get
                    Return GetValue(Of Decimal)("ForeignTaxation")
                End Get
                Set(ByVal value As Decimal)
                    Me("ForeignTaxation") = value
                End Set
            End Property

            Public Property NonAllowableExp As Decimal
                Get
                    Return GetValue(Of Decimal)("NonAllowableExp")
                End Get
                Set(ByVal value As Decimal)
                    ' NonAllowableExp and NonTaxableInc are stored as given, including negative
                    ' values.
                    Me("NonAllowableExp") = value
                End Set
            End Property

            Public Property NonTaxableInc As Decimal
                Get
                    Return GetValue(Of Decimal)("NonTaxableInc")
                End Get
                Set(ByVal value As Decimal)
                    Me("NonTaxableInc") = value
                End Set
            End Property

            Public Property DividendEqualization As Decimal
                Get
                    Return GetValue(Of Decimal)("DividendEqualization")
                End Get
                Set(ByVal value As Decimal)
                    ' DividendEqualization is an independent Decimal. Nothing converts to 0D.
                    Me("DividendEqualization") = value
                End Set
            End Property

            Public Property TotalDistribution As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalDistribution")
                End Get
                Set(ByVal value As Decimal)
                    ' TotalDistribution is stored, not computed. Changing a component column does
                    ' not update it.
                    Me("TotalDistribution") = value
                End Set
            End Property

            Public Property WTHTaxRate As Decimal
                Get
                    Return GetValue(Of Decimal)("WTHTaxRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("WTHTaxRate") = value
                End Set
            End Property

            Public Property WTHTaxUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("WTHTaxUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("WTHTaxUnit") = value
                End Set
            End Property

            Public Property WTHTaxAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("WTHTaxAmt")
                End Get
                Set(ByVal value As Decimal)
                    ' WTHTaxRate, WTHTaxUnit and WTHTaxAmt are three separate Decimals. No setter
                    ' derives one from the others.
                    Me("WTHTaxAmt") = value
                End Set
            End Property

            Public Property NetDistAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("NetDistAmount")
                End Get
                Set(ByVal value As Decimal)
                    ' NetDistAmount is stored as given. It is not recalculated from
                    ' TotalDistribution or WTHTaxAmt.
                    Me("NetDistAmount") = value
                End Set
            End Property

            Public Property UnitSplitFactor As Decimal
                Get
                    Return GetValue(Of Decimal)("UnitSplitFactor")
                End Get
                Set(ByVal value As Decimal)
                    ' UnitSplitFactor is Decimal. A default of 0D, stored when Nothing is
                    ' assigned, is not replaced by 1 here.
                    Me("UnitSplitFactor") = value
                End Set
            End Property

            Public Property ReInvestDate As Date
                Get
                    ' The column is spelled ReInvestDate, while ReinvestAmt and ReinvestUnit use a
                    ' lower-case i. Each accessor uses the exact name declared in the constructor.
                    Return GetValue(Of Date)("ReInvestDate")
                End Get
                Set(ByVal value As Date)
                    Me("ReInvestDate") = value
                End Set
            End Property

            Public Property ReinvestUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("ReinvestUnit")
                End Get
                Set(ByVal value As Decimal)
                    ' ReinvestUnit is Decimal. Fractional unit counts are kept exactly.
                    Me("ReinvestUnit") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    ' Status and StatusDesc are separate Strings. Setting one leaves the other
                    ' unchanged.
                    Me("Status") = value
                End Set
            End Property

            Public Property StatusDesc As String
                Get
                    Return GetValue(Of String)("StatusDesc")
                End Get
                Set(ByVal value As String)
                    Me("StatusDesc") = value
                End Set
            End Property

            Public Property LastKeyInBy As String
                Get
                    Return GetValue(Of String)("LastKeyInBy")
                End Get
                Set(ByVal value As String)
                    ' LastKeyInBy and LastKeyInDate are written separately, so updating one does
                    ' not stamp the other.
                    Me("LastKeyInBy") = value
                End Set
            End Property

            Public Property LastKeyInDate As Date
                Get
                    Return GetValue(Of Date)("LastKeyInDate")
                End Get
                Set(ByVal value As Date)
                    ' Nothing assigned here stores Date.MinValue rather than clearing the column.
                    Me("LastKeyInDate") = value
                End Set
            End Property

            Public Property LastApprovedBy As String
                Get
                    Return GetValue(Of String)("LastApprovedBy")
                End Get
                Set(ByVal value As String)
                    ' LastApprovedBy is a plain String. There is no check that it differs from
                    ' LastKeyInBy.
                    Me("LastApprovedBy") = value
                End Set
            End Property

            Public Property LastApprovedDate As Date
                Get
                    Return GetValue(Of Date)("LastApprovedDate")
                End Get
                Set(ByVal value As Date)
                    ' LastApprovedDate is the last column. Its DateTime type matches the final
                    ' name and type pair in the constructor.
                    Me("LastApprovedDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
