' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.XYDiagram3D.
Namespace DevExpress.XtraCharts
    Public Class XYDiagram3D
        Inherits Diagram

        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property BackImage As New BackgroundImage()
        Public ReadOnly Property FillStyle As New FillStyle3DOptions()
        Public Property RotationMatrixSerializable As String
        Public Property RuntimeRotation As Boolean
        Public Property RuntimeScrolling As Boolean
        Public Property RuntimeZooming As Boolean
    End Class
End Namespace
