' Stand-in for the aaAAARptDataDependencyList table of the typed dataset dsSDFGeneral (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsSDFGeneral

        Public Class aaAAARptDataDependencyListDataTable
            Inherits FendarenDataTable(Of aaAAARptDataDependencyListRow)

            Public Sub New()
                MyBase.New("aaAAARptDataDependencyList")
            End Sub

            Public Function NewaaAAARptDataDependencyListRow() As aaAAARptDataDependencyListRow
                Return CType(NewRow(), aaAAARptDataDependencyListRow)
            End Function

            Public Sub AddaaAAARptDataDependencyListRow(ByVal row As aaAAARptDataDependencyListRow)
                Rows.Add(row)
            End Sub
        End Class

        Public Class aaAAARptDataDependencyListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
