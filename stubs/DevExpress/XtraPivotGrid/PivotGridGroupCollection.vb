' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridGroupCollection.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridGroupCollection
        Inherits List(Of PivotGridGroup)

        Public Overloads Sub AddRange(groups As PivotGridGroup())
            MyBase.AddRange(groups)
        End Sub
    End Class
End Namespace
