' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.Axis.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Axis settings are only kept, and drawing never reads them.
    ''' </summary>
    Public Class Axis
        Public ReadOnly Property Label As New AxisLabel()
        Public ReadOnly Property Tickmarks As New AxisTickmarks()
        Public ReadOnly Property Title As New AxisTitle()
        Public ReadOnly Property WholeRange As New AxisRange()
        Public ReadOnly Property AutoScaleBreaks As New AutoScaleBreaks()
        Public ReadOnly Property GridLines As New GridLines()
        Public ReadOnly Property NumericScaleOptions As New NumericScaleOptions()
        Public ReadOnly Property ScaleBreakOptions As New ScaleBreakOptions()
        Public Property VisibleInPanesSerializable As String
    End Class
End Namespace
