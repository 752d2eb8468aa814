' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ParameterDiscreteValue.
Namespace CrystalDecisions.Shared
    Public Class ParameterDiscreteValue
        Inherits ParameterValue

        Public Property Value As Object

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class
End Namespace
