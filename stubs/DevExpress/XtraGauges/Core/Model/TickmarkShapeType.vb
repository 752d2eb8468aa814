' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.TickmarkShapeType.
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum TickmarkShapeType
        [Default] = 0
        Shape_Circle12 = 1
        Shape_Style45 = 2
    End Enum
End Namespace
