' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent.
Namespace DevExpress.XtraGauges.Win.Gauges.Digital
    Public Class DigitalBackgroundLayerComponent
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent

        Public Property TopLeft As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property BottomRight As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType
    End Class
End Namespace
