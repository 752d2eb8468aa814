' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.BackEase.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class BackEase
        Inherits EasingFunctionBase

        Public Property Amplitude As Single
    End Class
End Namespace
