' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.XYDiagram.
Namespace DevExpress.XtraCharts
    Public Class XYDiagram
        Inherits Diagram

        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property DefaultPane As New XYDiagramPane()
        Public Property EnableAxisYScrolling As Boolean
        Public Property PaneDistance As Integer
        Public Property Rotated As Boolean
    End Class
End Namespace
