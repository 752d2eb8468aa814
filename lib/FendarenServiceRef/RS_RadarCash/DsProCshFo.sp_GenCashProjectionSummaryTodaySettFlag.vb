' Stand-in for the sp_GenCashProjectionSummaryTodaySettFlag table of the typed dataset DsProCshFo (RS_RadarCash service reference).
Namespace RS_RadarCash
    Partial Public Class DsProCshFo

        ''' <summary>
        ''' Typed table with three String columns: Category, TotalSum and qFundCode.
        ''' </summary>
        Public Class sp_GenCashProjectionSummaryTodaySettFlagDataTable
            Inherits FendarenDataTable(Of sp_GenCashProjectionSummaryTodaySettFlagRow)

            Public Sub New()
                ' TotalSum is declared String rather than numeric, so a total arrives as text and
                ' must be parsed before any arithmetic.
                MyBase.New("sp_GenCashProjectionSummaryTodaySettFlag", "Category", GetType(String), "TotalSum", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function Newsp_GenCashProjectionSummaryTodaySettFlagRow() As sp_GenCashProjectionSummaryTodaySettFlagRow
                Return CType(NewRow(), sp_GenCashProjectionSummaryTodaySettFlagRow)
            End Function
        End Class

        ''' <summary>
        ''' The row has no properties, so Category, TotalSum and qFundCode are read by name through
        ''' the indexer.
        ''' </summary>
        Public Class sp_GenCashProjectionSummaryTodaySettFlagRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
