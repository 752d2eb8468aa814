' Stand-in for the BoAAAFeeAccrualTempTrn table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Same fourteen columns as BoAAAFeeAccrualTrnHst, as a separate class. Fee amounts and
        ''' rates are Decimal, while pay flags and tax columns are String.
        ''' </summary>
        Public Class BoAAAFeeAccrualTempTrnDataTable
            Inherits FendarenDataTable(Of BoAAAFeeAccrualTempTrnRow)

            Public Sub New()
                MyBase.New("BoAAAFeeAccrualTempTrn", "EOMDate", GetType(DateTime), "FundCurrency", GetType(String), "MngFee", GetType(Decimal), "MngFeePayFlag", GetType(String), "MngFeeRate", GetType(Decimal), "MngFeeTax", GetType(String), "PerfFee", GetType(Decimal), "PerfFeePayFlag", GetType(String), "PerfFeeTax", GetType(String), "TrusteeFee", GetType(Decimal), "TrusteeFeePayFlag", GetType(String), "TrusteeFeeRate", GetType(Decimal), "TrusteeFeeTax", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewBoAAAFeeAccrualTempTrnRow() As BoAAAFeeAccrualTempTrnRow
                Return CType(NewRow(), BoAAAFeeAccrualTempTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed properties, so values are read by column name through the indexer as Object,
        ''' and a misspelt name fails only at run time.
        ''' </summary>
        Public Class BoAAAFeeAccrualTempTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
