' Stand-in for the sp_PoolWithdrawalList table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' Typed table that the parameterless GetFundWithdrawalList returns.
        ''' </summary>
        Public Class sp_PoolWithdrawalListDataTable
            Inherits FendarenDataTable(Of sp_PoolWithdrawalListRow)

            Public Sub New()
                ' GrossProceed is the only Decimal column; FundName, Generated, Type and qFundCode
                ' are String.
                MyBase.New("sp_PoolWithdrawalList", "FundName", GetType(String), "Generated", GetType(String), "GrossProceed", GetType(Decimal), "Type", GetType(String), "qFundCode", GetType(String))
            End Sub

            ''' <summary>
            ''' The new row is detached, and the cast throws if the base builds another row type.
            ''' </summary>
            Public Function Newsp_PoolWithdrawalListRow() As sp_PoolWithdrawalListRow
                Return CType(NewRow(), sp_PoolWithdrawalListRow)
            End Function
        End Class

        Public Class sp_PoolWithdrawalListRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are built only through DataRowBuilder, which user code cannot construct.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
