' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ParameterValue, one value given to a report parameter.
Namespace CrystalDecisions.Shared
    Public MustInherit Class ParameterValue
    End Class
End Namespace
