' Stand-in for the pGetCurHedgeFWDMstList table of the typed dataset DsProDevFo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProDevFo

        ''' <summary>
        ''' Typed table returned by GetCurHedgeFWDMstDrill, which takes the same FundCode and
        ''' Currency arguments as GetCurHedgeOthMstDrill.
        ''' </summary>
        Public Class pGetCurHedgeFWDMstListDataTable
            Inherits FendarenDataTable(Of pGetCurHedgeFWDMstListRow)

            Public Sub New()
                ' Thirteen column pairs. MVFC, MVSC, ExchgRate, UnitFaceValue and fRefPrice are
                ' Decimal, the two dates are DateTime, and the rest are String.
                MyBase.New("pGetCurHedgeFWDMstList", "ExchgRate", GetType(Decimal), "FundCurrency", GetType(String), "HedgeCurrency", GetType(String), "MVFC", GetType(Decimal), "MVSC", GetType(Decimal), "MaturityDate", GetType(DateTime), "Office", GetType(String), "PriceCurr", GetType(String), "PurchaseDate", GetType(DateTime), "UnitFaceValue", GetType(Decimal), "fRefPrice", GetType(Decimal), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpGetCurHedgeFWDMstListRow() As pGetCurHedgeFWDMstListRow
                Return CType(NewRow(), pGetCurHedgeFWDMstListRow)
            End Function
        End Class

        Public Class pGetCurHedgeFWDMstListRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The row class adds no typed properties, so each column is read and written through
            ''' the row indexer by the names declared above.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
