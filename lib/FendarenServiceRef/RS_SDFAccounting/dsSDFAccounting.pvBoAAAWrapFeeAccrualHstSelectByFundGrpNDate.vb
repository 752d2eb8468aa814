' Stand-in for the pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDate table of the typed dataset dsSDFAccounting (RS_SDFAccounting service reference).
Namespace RS_SDFAccounting
    Partial Public Class dsSDFAccounting

        ''' <summary>
        ''' Typed table of ten wrap-fee columns; without typed row properties, values are read by
        ''' name.
        ''' </summary>
        Public Class pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateDataTable
            Inherits FendarenDataTable(Of pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateRow)

            Public Sub New()
                ' WrapFee and WrapFeeRate are Decimal, EOMDate and WrapFeePayDate are DateTime,
                ' and the remaining six columns are String, WrapFeeSetOffBal and WrapFeeTax
                ' included.
                MyBase.New("pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDate", "EOMDate", GetType(DateTime), "FundCurrency", GetType(String), "WrapFee", GetType(Decimal), "WrapFeePayDate", GetType(DateTime), "WrapFeePayFlag", GetType(String), "WrapFeeRate", GetType(Decimal), "WrapFeeSetOffBal", GetType(String), "WrapFeeTax", GetType(String), "qAgentCode", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateRow() As pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateRow
                ' CType throws InvalidCastException if NewRow yields a different row class.
                Return CType(NewRow(), pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateRow)
            End Function
        End Class

        Public Class pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend: only the table creates rows.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
