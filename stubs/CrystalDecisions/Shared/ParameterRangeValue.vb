' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ParameterRangeValue.
Namespace CrystalDecisions.Shared
    ''' <summary>
    ''' The library's bound-type properties are absent from this stub.
    ''' </summary>
    Public Class ParameterRangeValue
        Inherits ParameterValue

        Public Property StartValue As Object
        Public Property EndValue As Object

        Public Overrides Function ToString() As String
            Return Convert.ToString(StartValue) & " - " & Convert.ToString(EndValue)
        End Function
    End Class
End Namespace
