' Stand-in for the pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDate table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table of fourteen fee columns with no typed row properties, so each value is read
        ''' by name and converted by the caller.
        ''' </summary>
        Public Class pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateDataTable
            Inherits FendarenDataTable(Of pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateRow)

            Public Sub New()
                ' MngFee, MngFeeRate, PerfFee, TrusteeFee and TrusteeFeeRate are Decimal, EOMDate
                ' is DateTime, the rest are String, pay flags and tax columns included. There is
                ' no PerfFeeRate column, so row("PerfFeeRate") fails.
                MyBase.New("pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDate", "EOMDate", GetType(DateTime), "FundCurrency", GetType(String), "MngFee", GetType(Decimal), "MngFeePayFlag", GetType(String), "MngFeeRate", GetType(Decimal), "MngFeeTax", GetType(String), "PerfFee", GetType(Decimal), "PerfFeePayFlag", GetType(String), "PerfFeeTax", GetType(String), "TrusteeFee", GetType(Decimal), "TrusteeFeePayFlag", GetType(String), "TrusteeFeeRate", GetType(Decimal), "TrusteeFeeTax", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateRow() As pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateRow
                ' The cast assumes NewRow builds this row class; otherwise CType throws
                ' InvalidCastException.
                Return CType(NewRow(), pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateRow)
            End Function
        End Class

        Public Class pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: rows come from the table's factory method.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
