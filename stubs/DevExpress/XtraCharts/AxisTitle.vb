' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.AxisTitle.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Kept only, and no axis title is drawn.
    ''' </summary>
    Public Class AxisTitle
        Public Property Alignment As StringAlignment
        Public Property Font As Font
        Public Property Text As String
        Public Property TextColor As Color
        Public Property Visibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property EnableAntialiasing As DevExpress.Utils.DefaultBoolean
    End Class
End Namespace
