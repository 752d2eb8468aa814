' Stand-in for the Crystal Reports engine: CrystalDecisions.CrystalReports.Engine.DataDefinition, the report's parameters as definitions.
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class DataDefinition
        Private ReadOnly m_Report As ReportDocument

        Friend Sub New(report As ReportDocument)
            m_Report = report
        End Sub

        Public ReadOnly Property ParameterFields As ParameterFieldDefinitions
            Get
                ' Lists only parameters already set, not those a report file defines.
                Dim list As New ParameterFieldDefinitions()
                For Each f In m_Report.ParameterFields
                    list.Add(New ParameterFieldDefinition(f))
                Next
                Return list
            End Get
        End Property
    End Class
End Namespace
