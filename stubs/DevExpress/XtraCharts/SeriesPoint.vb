' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SeriesPoint.
Namespace DevExpress.XtraCharts
    Public Class SeriesPoint
        Public Sub New()
        End Sub

        Public Sub New(argument As Object, values As Double())
            Me.Argument = ArgumentText(argument)
            Me.Values = values
        End Sub

        Public Sub New(argument As Object, values As Object())
            Me.Argument = ArgumentText(argument)
            Me.Values = values.Select(Function(v) If(v Is Nothing OrElse IsDBNull(v), 0.0, Convert.ToDouble(v))).ToArray()
        End Sub

        Public Sub New(argument As Object, value As Double)
            Me.New(argument, New Double() {value})
        End Sub

        Public Property Argument As String
        Public Property Values As Double() = New Double() {}

        Private Shared Function ArgumentText(argument As Object) As String
            If TypeOf argument Is DateTime AndAlso CDate(argument).TimeOfDay = TimeSpan.Zero Then Return CDate(argument).ToShortDateString()
            Return Convert.ToString(argument)
        End Function
    End Class
End Namespace
