' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.IndicatorState.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class IndicatorState
        Implements IIndicatorState

        Public Property Name As String Implements IIndicatorState.Name
        Public Property ShapeType As StateIndicatorShapeType Implements IIndicatorState.ShapeType
    End Class
End Namespace
