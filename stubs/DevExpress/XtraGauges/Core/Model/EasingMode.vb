' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.EasingMode.
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum EasingMode
        EaseIn = 0
        EaseOut = 1
        EaseInOut = 2
    End Enum
End Namespace
