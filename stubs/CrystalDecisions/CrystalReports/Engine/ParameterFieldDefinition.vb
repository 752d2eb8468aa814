' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, a view of a parameter given to the report.
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ParameterFieldDefinition
        Private ReadOnly m_Field As ParameterField

        Friend Sub New(field As ParameterField)
            m_Field = field
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return m_Field.Name
            End Get
        End Property

        Public ReadOnly Property CurrentValues As ParameterValues
            Get
                Return m_Field.CurrentValues
            End Get
        End Property
    End Class
End Namespace
