' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ParameterFieldDefinitions
        Inherits List(Of ParameterFieldDefinition)
    End Class
End Namespace
