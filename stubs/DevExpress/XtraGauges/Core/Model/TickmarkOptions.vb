' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.TickmarkOptions.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class TickmarkOptions
        Public Property FormatString As String
        Public Property ShapeOffset As Single
        Public Property ShapeType As TickmarkShapeType
        Public Property TextOrientation As LabelOrientation
    End Class
End Namespace
