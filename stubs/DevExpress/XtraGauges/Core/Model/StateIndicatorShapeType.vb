' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType.
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum StateIndicatorShapeType
        [Default] = 0
        ElectricLight1 = 1
        ElectricLight2 = 2
        ElectricLight3 = 3
        ElectricLight4 = 4
    End Enum
End Namespace
