' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.XYDiagramPane.
Namespace DevExpress.XtraCharts
    Public Class XYDiagramPane
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property EnableAxisYScrolling As DevExpress.Utils.DefaultBoolean
        Public Property EnableAxisYZooming As DevExpress.Utils.DefaultBoolean
    End Class
End Namespace
