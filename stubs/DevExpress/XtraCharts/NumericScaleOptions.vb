' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.NumericScaleOptions.
Namespace DevExpress.XtraCharts
    Public Class NumericScaleOptions
        Public Property AutoGrid As Boolean = True
        Public Property GridSpacing As Double
    End Class
End Namespace
