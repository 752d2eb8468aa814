' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge.
Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class CircularGauge
        Inherits DevExpress.XtraGauges.Win.Base.GaugeBase

        Public Sub New()
            Scales = New DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of ArcScaleComponent)(Me)
            ' Of these collections the control draws only Scales and Labels; RangeBars and Images
            ' are kept but never drawn.
            RangeBars = New DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of ArcScaleRangeBarComponent)(Me)
            Labels = New DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of DevExpress.XtraGauges.Win.Base.LabelComponent)(Me)
            Images = New DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent)(Me)
        End Sub

        Public ReadOnly Property Scales As DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of ArcScaleComponent)
        Public ReadOnly Property RangeBars As DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of ArcScaleRangeBarComponent)
        Public ReadOnly Property Labels As DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of DevExpress.XtraGauges.Win.Base.LabelComponent)
        Public ReadOnly Property Images As DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent)
    End Class
End Namespace
