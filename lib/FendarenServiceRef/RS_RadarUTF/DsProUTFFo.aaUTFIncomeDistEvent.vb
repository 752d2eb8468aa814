' Stand-in for the aaUTFIncomeDistEvent table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Holds aaUTFIncomeDistEvent rows. The generic argument names aaUTFIncomeDistEventRow as
        ''' the row class that NewaaUTFIncomeDistEventRow casts to.
        ''' </summary>
        Public Class aaUTFIncomeDistEventDataTable
            Inherits FendarenDataTable(Of aaUTFIncomeDistEventRow)

            Public Sub New()
                ' Thirty-five name/type pairs follow the table name. The first thirty-three each
                ' match a property of the same name on the row class below. TotalRecords and
                ' LastExecRecCount, both Integer, have no property, so they can be reached only by
                ' name through the row's default indexer. Apart from those two, every numeric
                ' column is Decimal; dates are DateTime and the rest are String.
                MyBase.New("aaUTFIncomeDistEvent", "AccDate", GetType(DateTime), "CashEPF", GetType(String), "Description", GetType(String), "DistNo", GetType(String), "DistributionPerUnit", GetType(Decimal), "DistType", GetType(String), "DividendEqualization", GetType(Decimal), "EntitlementDate", GetType(DateTime), "ExDate", GetType(DateTime), "ForeignTaxation", GetType(Decimal), "GrossDistPerUnit", GetType(Decimal), "LocalTaxation", GetType(Decimal), "NAVBeforeDistribution", GetType(Decimal), "NetDistAmount", GetType(Decimal), "NewUnitPrice", GetType(Decimal), "NonAllowableExp", GetType(Decimal), "NonTaxableInc", GetType(Decimal), "PaymentDate", GetType(DateTime), "qCompanyID", GetType(String), "qEventID", GetType(String), "qStockCode", GetType(String), "ReInvAccDate", GetType(DateTime), "ReinvestAmt", GetType(Decimal), "ReInvestDate", GetType(DateTime), "ReinvestUnit", GetType(Decimal), "Status", GetType(String), "TaxableIncome", GetType(Decimal), "TaxRate", GetType(Decimal), "TotalDistribution", GetType(Decimal), "TotalUnits", GetType(Decimal), "WTHTaxAmt", GetType(Decimal), "WTHTaxRate", GetType(Decimal), "WTHTaxUnit", GetType(Decimal), "TotalRecords", GetType(Integer), "LastExecRecCount", GetType(Integer))
            End Sub

            ''' <summary>
            ''' The row returned is detached. After setting its properties, the caller must still
            ''' add it to the table's Rows before it belongs to the table.
            ''' </summary>
            Public Function NewaaUTFIncomeDistEventRow() As aaUTFIncomeDistEventRow
                Return CType(NewRow(), aaUTFIncomeDistEventRow)
            End Function
        End Class

        Public Class aaUTFIncomeDistEventRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the table's row creation calls this, passing the DataRowBuilder; Friend blocks
            ''' construction from other assemblies.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads its column through GetValue(Of T) and writes it through the
            ''' default indexer, keyed by the exact name from the table constructor. AccDate is one
            ''' of six DateTime columns, with EntitlementDate, ExDate, PaymentDate, ReInvAccDate and
            ''' ReInvestDate, and this class enforces no order between their values.
            ''' </summary>
            Public Property AccDate As Date
                Get
                    Return GetValue(Of Date)("AccDate")
                End Get
                Set(ByVal value As Date)
                    Me("AccDate") = value
                End Set
            End Property

            ''' <summary>
            ''' CashEPF is held as String, and the row class neither restricts nor normalises the
            ''' text it is given.
            ''' </summary>
            Public Property CashEPF As String
                Get
                    Return GetValue(Of String)("CashEPF")
                End Get
                Set(ByVal value As String)
                    Me("CashEPF") = value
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

            ''' <summary>
            ''' DistNo is String, not numeric, so when rows are ordered by it as text, "10" comes
            ''' before "9".
            ''' </summary>
            Public Property DistNo As String
                Get
                    Return GetValue(Of String)("DistNo")
                End Get
                Set(ByVal value As String)
                    Me("DistNo") = value
                End Set
            End Property

            ''' <summary>
            ''' DistributionPerUnit and GrossDistPerUnit are Decimal. A per-unit figure such as
            ''' 0.0125 is therefore kept exactly, where a Double would hold only a binary
            ''' approximation.
            ''' </summary>
            Public Property DistributionPerUnit As Decimal
                Get
                    Return GetValue(Of Decimal)("DistributionPerUnit")
                End Get
                Set(ByVal value As Decimal)
                    Me("DistributionPerUnit") = value
                End Set
            End Property

            Public Property DistType As String
                Get
                    Return GetValue(Of String)("DistType")
                End Get
                Set(ByVal value As String)
                    Me("DistType") = value
                End Set
            End Property

            Public Property DividendEqualization As Decimal
                Get
                    Return GetValue(Of Decimal)("DividendEqualization")
                End Get
                Set(ByVal value As Decimal)
                    Me("DividendEqualization") = value
                End Set
            End Property

            Public Property EntitlementDate As Date
                Get
                    Return GetValue(Of Date)("EntitlementDate")
                End Get
                Set(ByVal value As Date)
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

            ''' <summary>
            ''' ForeignTaxation and LocalTaxation are independent Decimal columns, and setting one
            ''' does not change the other or any total.
            ''' </summary>
            Public Property ForeignTaxation As Decimal
                Get
                    Return GetValue(Of Decimal)("ForeignTaxation")
                End Get
                Set(ByVal value As Decimal)
                    Me("ForeignTaxation") = value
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

            Public Property LocalTaxation As Decimal
                Get
                    Return GetValue(Of Decimal)("LocalTaxation")
                End Get
                Set(ByVal value As Decimal)
                    Me("LocalTaxation") = value
                End Set
            End Property

            ''' <summary>
            ''' NAVBeforeDistribution and NewUnitPrice are stored separately. The row does not
            ''' derive either one from the other.
            ''' </summary>
            Public Property NAVBeforeDistribution As Decimal
                Get
                    Return GetValue(Of Decimal)("NAVBeforeDistribution")
                End Get
                Set(ByVal value As Decimal)
                    Me("NAVBeforeDistribution") = value
                End Set
            End Property

            ''' <summary>
            ''' NetDistAmount is stored as set. The row class does not compute it from
            ''' GrossDistPerUnit, the tax columns or any other column, so callers must keep such
            ''' figures consistent themselves.
            ''' </summary>
            Public Property NetDistAmount As Decimal
                Get
                    Return GetValue(Of Decimal)("NetDistAmount")
                End Get
                Set(ByVal value As Decimal)
                    Me("NetDistAmount") = value
                End Set
            End Property

            Public Property NewUnitPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("NewUnitPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("NewUnitPrice") = value
                End Set
            End Property

            Public Property NonAllowableExp As Decimal
                Get
                    Return GetValue(Of Decimal)("NonAllowableExp")
                End Get
                Set(ByVal value As Decimal)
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

            Public Property PaymentDate As Date
                Get
                    Return GetValue(Of Date)("PaymentDate")
                End Get
                Set(ByVal value As Date)
                    Me("PaymentDate") = value
                End Set
            End Property

            ''' <summary>
            ''' qCompanyID, qEventID and qStockCode are String. qStockCode has the same name and
            ''' type in aaUTFCorporateEvent, so one column name reads it from rows of either table.
            ''' </summary>
            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property

            Public Property qEventID As String
                Get
                    Return GetValue(Of String)("qEventID")
                End Get
                Set(ByVal value As String)
                    Me("qEventID") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property ReInvAccDate As Date
                Get
                    Return GetValue(Of Date)("ReInvAccDate")
                End Get
                Set(ByVal value As Date)
                    Me("ReInvAccDate") = value
                End Set
            End Property

            ''' <summary>
            ''' ReinvestAmt and ReinvestUnit write "Reinvest" with a lower-case i, while
            ''' ReInvestDate and ReInvAccDate use a capital I. Each property uses exactly the
            ''' spelling of its own column string.
            ''' </summary>
            Public Property ReinvestAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("ReinvestAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("ReinvestAmt") = value
                End Set
            End Property

            Public Property ReInvestDate As Date
                Get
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
                    Me("ReinvestUnit") = value
                End Set
            End Property

            ''' <summary>
            ''' Status is free text here, with no fixed set of values checked by this class.
            ''' </summary>
            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            Public Property TaxableIncome As Decimal
                Get
                    Return GetValue(Of Decimal)("TaxableIncome")
                End Get
                Set(ByVal value As Decimal)
                    Me("TaxableIncome") = value
                End Set
            End Property

            ''' <summary>
            ''' TaxRate and WTHTaxRate are plain Decimal values. Nothing in this class fixes whether
            ''' a rate is written as a fraction or as a percentage.
            ''' </summary>
            Public Property TaxRate As Decimal
                Get
                    Return GetValue(Of Decimal)("TaxRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("TaxRate") = value
                End Set
            End Property

            ''' <summary>
            ''' TotalDistribution and TotalUnits are stored independently of the per-unit columns.
            ''' For example, 1,000 units at 0.05 would give 50, but this row does not check that
            ''' TotalDistribution matches DistributionPerUnit times TotalUnits.
            ''' </summary>
            Public Property TotalDistribution As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalDistribution")
                End Get
                Set(ByVal value As Decimal)
                    Me("TotalDistribution") = value
                End Set
            End Property

            Public Property TotalUnits As Decimal
                Get
                    Return GetValue(Of Decimal)("TotalUnits")
                End Get
                Set(ByVal value As Decimal)
                    Me("TotalUnits") = value
                End Set
            End Property

            ''' <summary>
            ''' WTHTaxAmt, WTHTaxRate and WTHTaxUnit are three separate Decimal columns, and writing
            ''' one leaves the other two untouched.
            ''' </summary>
            Public Property WTHTaxAmt As Decimal
                Get
                    Return GetValue(Of Decimal)("WTHTaxAmt")
                End Get
                Set(ByVal value As Decimal)
                    Me("WTHTaxAmt") = value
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
        End Class

    End Class
End Namespace
