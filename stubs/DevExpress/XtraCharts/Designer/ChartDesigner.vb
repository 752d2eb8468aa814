' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.Designer.ChartDesigner.
Namespace DevExpress.XtraCharts.Designer
    Public Class ChartDesigner
        Private ReadOnly m_Chart As DevExpress.XtraCharts.ChartControl

        Public Sub New(chart As DevExpress.XtraCharts.ChartControl)
            m_Chart = chart
        End Sub

        ''' <summary>The chart designer is not rebuilt: nothing is changed.</summary>
        Public Function ShowDialog() As System.Windows.Forms.DialogResult
            Return System.Windows.Forms.DialogResult.Cancel
        End Function
    End Class
End Namespace
