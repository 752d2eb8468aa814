' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.ElasticEase.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class ElasticEase
        Inherits EasingFunctionBase

        Public Property Oscillations As Integer
    End Class
End Namespace
