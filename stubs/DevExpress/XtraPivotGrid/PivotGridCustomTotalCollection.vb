' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridCustomTotalCollection.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridCustomTotalCollection
        Inherits List(Of PivotGridCustomTotal)

        Public Overloads Sub AddRange(totals As PivotGridCustomTotal())
            MyBase.AddRange(totals)
        End Sub
    End Class
End Namespace
