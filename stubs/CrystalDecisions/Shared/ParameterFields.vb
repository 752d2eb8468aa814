' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ParameterFields, the parameters given to a report so far (no .rpt is read).
Namespace CrystalDecisions.Shared
    Public Class ParameterFields
        Inherits List(Of ParameterField)

        Default Public Overloads ReadOnly Property Item(name As String) As ParameterField
            Get
                Return Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
End Namespace
