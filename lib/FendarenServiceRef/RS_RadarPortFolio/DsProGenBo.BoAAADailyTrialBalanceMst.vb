' Stand-in for the BoAAADailyTrialBalanceMst table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Two Decimal columns, CreditAmt and DebitAmt, passed to the base constructor as the table
        ''' name followed by name/type pairs.
        ''' </summary>
        Public Class BoAAADailyTrialBalanceMstDataTable
            Inherits FendarenDataTable(Of BoAAADailyTrialBalanceMstRow)

            Public Sub New()
                MyBase.New("BoAAADailyTrialBalanceMst", "CreditAmt", GetType(Decimal), "DebitAmt", GetType(Decimal))
            End Sub

            Public Function NewBoAAADailyTrialBalanceMstRow() As BoAAADailyTrialBalanceMstRow
                Return CType(NewRow(), BoAAADailyTrialBalanceMstRow)
            End Function
        End Class

        ''' <summary>
        ''' Declares no typed properties: both amounts are read and written through the inherited
        ''' indexer by name, and no balance between them is computed here.
        ''' </summary>
        Public Class BoAAADailyTrialBalanceMstRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
