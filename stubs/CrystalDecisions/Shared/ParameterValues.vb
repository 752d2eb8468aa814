' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ParameterValues.
Namespace CrystalDecisions.Shared
    Public Class ParameterValues
        Inherits List(Of ParameterValue)

        Public Overrides Function ToString() As String
            Return String.Join(", ", Me.Select(Function(v) v.ToString()))
        End Function
    End Class
End Namespace
