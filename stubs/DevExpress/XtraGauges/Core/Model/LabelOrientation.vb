' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.LabelOrientation.
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum LabelOrientation
        [Default] = 0
        Tangent = 1
        Radial = 2
        BottomToCenter = 3
        LeftToRight = 4
    End Enum
End Namespace
