' Stand-in for the sp_tmpUTFDailyIncomeDistTrnGetData table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetDailyIncomeDistribution. Its row class has no typed properties, so
        ''' all 15 columns go through the name indexer.
        ''' </summary>
        Public Class sp_tmpUTFDailyIncomeDistTrnGetDataDataTable
            Inherits FendarenDataTable(Of sp_tmpUTFDailyIncomeDistTrnGetDataRow)

            Public Sub New()
                ' Types are mixed across related amounts. TaxableIncome, NetDistAmount, Units and
                ' WTHTaxAmt are Decimal, while TotalDistribution, LocalTaxation and
                ' ForeignTaxation are String, so callers must parse the string ones before doing
                ' arithmetic.
                MyBase.New("sp_tmpUTFDailyIncomeDistTrnGetData", "DistMethod", GetType(String), "DividendEqualization", GetType(String), "ExDate", GetType(DateTime), "ForeignTaxation", GetType(String), "FundName", GetType(String), "LocalTaxation", GetType(String), "NetDistAmount", GetType(Decimal), "NonAllowableExp", GetType(String), "NonTaxableInc", GetType(String), "TaxableIncome", GetType(Decimal), "TotalDistribution", GetType(String), "Units", GetType(Decimal), "WTHTaxAmt", GetType(Decimal), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row. Add it to Rows for it to be counted.
            ''' </summary>
            Public Function Newsp_tmpUTFDailyIncomeDistTrnGetDataRow() As sp_tmpUTFDailyIncomeDistTrnGetDataRow
                Return CType(NewRow(), sp_tmpUTFDailyIncomeDistTrnGetDataRow)
            End Function
        End Class

        Public Class sp_tmpUTFDailyIncomeDistTrnGetDataRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
