' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Base.ImageIndicatorComponent.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class ImageIndicatorComponent
        Inherits GaugeComponent

        Public Property Image As Image
        Public Property Position As DevExpress.XtraGauges.Core.Base.PointF2D
    End Class
End Namespace
