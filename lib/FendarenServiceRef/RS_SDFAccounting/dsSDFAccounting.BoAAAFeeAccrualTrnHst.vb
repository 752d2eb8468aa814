' Stand-in for the BoAAAFeeAccrualTrnHst table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Has the same column list as BoAAAFeeAccrualTempTrn, but the classes are distinct, so a
        ''' table of one kind cannot be used where the other is declared.
        ''' </summary>
        Public Class BoAAAFeeAccrualTrnHstDataTable
            Inherits FendarenDataTable(Of BoAAAFeeAccrualTrnHstRow)

            Public Sub New()
                ' Management and trustee fees each have a rate column, but there is no
                ' PerfFeeRate, so performance fees carry only an amount, a pay flag and a tax
                ' value.
                MyBase.New("BoAAAFeeAccrualTrnHst", "EOMDate", GetType(DateTime), "FundCurrency", GetType(String), "MngFee", GetType(Decimal), "MngFeePayFlag", GetType(String), "MngFeeRate", GetType(Decimal), "MngFeeTax", GetType(String), "PerfFee", GetType(Decimal), "PerfFeePayFlag", GetType(String), "PerfFeeTax", GetType(String), "TrusteeFee", GetType(Decimal), "TrusteeFeePayFlag", GetType(String), "TrusteeFeeRate", GetType(Decimal), "TrusteeFeeTax", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewBoAAAFeeAccrualTrnHstRow() As BoAAAFeeAccrualTrnHstRow
                Return CType(NewRow(), BoAAAFeeAccrualTrnHstRow)
            End Function
        End Class

        ''' <summary>
        ''' No typed accessors. Read values such as row("MngFee") through the indexer and convert
        ''' the returned Object to Decimal yourself.
        ''' </summary>
        Public Class BoAAAFeeAccrualTrnHstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
