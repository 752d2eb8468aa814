' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFormatConditionCollection.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFormatConditionCollection
        Inherits List(Of PivotGridStyleFormatCondition)

        Public Overloads Sub AddRange(conditions As PivotGridStyleFormatCondition())
            MyBase.AddRange(conditions)
        End Sub
    End Class
End Namespace
