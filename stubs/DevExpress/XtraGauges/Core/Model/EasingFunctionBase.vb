' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.EasingFunctionBase.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class EasingFunctionBase
    End Class
End Namespace
