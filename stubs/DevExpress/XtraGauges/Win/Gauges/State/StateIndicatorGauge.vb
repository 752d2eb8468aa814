' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge.
Namespace DevExpress.XtraGauges.Win.Gauges.State
    Public Class StateIndicatorGauge
        Inherits DevExpress.XtraGauges.Win.Base.GaugeBase

        Public Sub New()
            Indicators = New DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of StateIndicatorComponent)(Me)
        End Sub

        Public ReadOnly Property Indicators As DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of StateIndicatorComponent)
    End Class
End Namespace
