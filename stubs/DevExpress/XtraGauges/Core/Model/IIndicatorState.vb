' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.IIndicatorState.
Namespace DevExpress.XtraGauges.Core.Model
    Public Interface IIndicatorState
        Property Name As String
        Property ShapeType As StateIndicatorShapeType
    End Interface
End Namespace
