' Stand-in for the typed dataset dsClReportWizard of the RS_RadarReport service reference (its tables are in dsClReportWizard.TABLE.vb).
Namespace RS_RadarReport

    Partial Public Class dsClReportWizard
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsClReportWizard"
        End Sub

    End Class

End Namespace
