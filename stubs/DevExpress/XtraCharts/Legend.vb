' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.Legend.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Only Visibility affects drawing, and the other settings go unused.
    ''' </summary>
    Public Class Legend
        Public Property Name As String
        Public Property AlignmentHorizontal As LegendAlignmentHorizontal
        Public Property AlignmentVertical As LegendAlignmentVertical
        Public ReadOnly Property Border As New BorderOptions()
        Public ReadOnly Property FillStyle As New FillStyleOptions()
        Public ReadOnly Property Shadow As New ShadowOptions()
        Public Property Font As Font
        Public Property MarkerMode As LegendMarkerMode
        Public Property MaxHorizontalPercentage As Double
        Public Property TextVisible As Boolean = True
        Public Property Visibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
    End Class
End Namespace
