' Stand-in for the spSimulateIncomeDistribution table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Typed table for the spSimulateIncomeDistribution result. It produces
        ''' spSimulateIncomeDistributionRow instances through the base table's generic row type.
        ''' </summary>
        Public Class spSimulateIncomeDistributionDataTable
            Inherits FendarenDataTable(Of spSimulateIncomeDistributionRow)

            Public Sub New()
                ' Name/type pairs follow the table name, and no primary key is set. DistPerUnit,
                ' ForTax and WTHTax are Decimal, while TaxableInc, NonTaxableInc and NonAllowExp
                ' are String columns, so those three hold text and must be converted before any
                ' arithmetic.
                MyBase.New("spSimulateIncomeDistribution", "AgentCode", GetType(String), "DistMethod", GetType(String), "DistPerUnit", GetType(Decimal), "DistWTHTaxFlag", GetType(String), "DividendEqualization", GetType(String), "ForTax", GetType(Decimal), "FundName", GetType(String), "FundPrefixMap", GetType(String), "GrossProceed", GetType(Decimal), "LocTax", GetType(Decimal), "NetProceed", GetType(Decimal), "NewUnitPrice", GetType(Decimal), "NonAllowExp", GetType(String), "NonTaxableInc", GetType(String), "TaxableInc", GetType(String), "TranUnit", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "WTHTax", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewspSimulateIncomeDistributionRow() As spSimulateIncomeDistributionRow
                ' The cast throws InvalidCastException if NewRow yields any other row class.
                Return CType(NewRow(), spSimulateIncomeDistributionRow)
            End Function
        End Class

        ''' <summary>
        ''' Has no typed properties, so columns are reached by name on the base row.
        ''' </summary>
        Public Class spSimulateIncomeDistributionRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only code in this assembly can construct the row; other code calls
            ''' NewspSimulateIncomeDistributionRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
