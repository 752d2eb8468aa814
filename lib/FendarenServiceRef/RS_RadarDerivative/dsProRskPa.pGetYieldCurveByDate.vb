' Stand-in for the pGetYieldCurveByDate table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        Public Class pGetYieldCurveByDateDataTable
            Inherits FendarenDataTable(Of pGetYieldCurveByDateRow)

            Public Sub New()
                ' Here TenorYr is Decimal, while aaAAAYieldCurveHst stores it as Double, and no
                ' primary key is set.
                MyBase.New("pGetYieldCurveByDate", "TenorYr", GetType(Decimal), "StartYield", GetType(Double), "EndYield", GetType(Double))
            End Sub

            Public Function NewpGetYieldCurveByDateRow() As pGetYieldCurveByDateRow
                Return CType(NewRow(), pGetYieldCurveByDateRow)
            End Function
        End Class

        ''' <summary>
        ''' The row declares no typed properties, so TenorYr, StartYield and EndYield are read
        ''' through the row indexer by column name.
        ''' </summary>
        Public Class pGetYieldCurveByDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
