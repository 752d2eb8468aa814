' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent.
Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class ArcScaleRangeBarComponent
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent

        Public ReadOnly Property AppearanceRangeBar As New DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance()
        Public Property ArcScale As ArcScaleComponent
        Public Property StartOffset As Single
        Public Property EndOffset As Single
        Public Property ShowBackground As Boolean
    End Class
End Namespace
