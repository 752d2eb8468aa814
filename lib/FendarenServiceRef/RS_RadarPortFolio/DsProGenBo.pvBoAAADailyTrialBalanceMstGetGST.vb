' Stand-in for the pvBoAAADailyTrialBalanceMstGetGST table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pvBoAAADailyTrialBalanceMstGetGSTDataTable
            Inherits FendarenDataTable(Of pvBoAAADailyTrialBalanceMstGetGSTRow)

            Public Sub New()
                ' Six columns: GSTAmt and ServAmt are Decimal, so summing them stays exact, TBDate
                ' is DateTime, and GLCode, qCurrencyCode and qFundCode are String.
                MyBase.New("pvBoAAADailyTrialBalanceMstGetGST", "GLCode", GetType(String), "GSTAmt", GetType(Decimal), "ServAmt", GetType(Decimal), "TBDate", GetType(DateTime), "qCurrencyCode", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewpvBoAAADailyTrialBalanceMstGetGSTRow() As pvBoAAADailyTrialBalanceMstGetGSTRow
                Return CType(NewRow(), pvBoAAADailyTrialBalanceMstGetGSTRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties. Because the constructor is Friend and takes a
        ''' DataRowBuilder, rows are built through NewpvBoAAADailyTrialBalanceMstGetGSTRow.
        ''' </summary>
        Public Class pvBoAAADailyTrialBalanceMstGetGSTRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
