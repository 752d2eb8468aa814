' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFormatRule.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridFormatRule
        Public Property Name As String
        Public Property Measure As PivotGridField
        Public Property Rule As Object
        Public Property Settings As Object
    End Class
End Namespace
