' Stand-in for the _ReportWizardTree table of the typed dataset dsClReportWizard (RS_RadarReport service reference).
Namespace RS_RadarReport
    Partial Public Class dsClReportWizard

        ''' <summary>
        ''' Defines the six-column _ReportWizardTree table of dsClReportWizard. Its row class has no
        ''' typed properties, so columns are reached through the row indexer by name.
        ''' </summary>
        Public Class _ReportWizardTreeDataTable
            Inherits FendarenDataTable(Of _ReportWizardTreeRow)

            Public Sub New()
                MyBase.New("_ReportWizardTree", "AWT_ID", GetType(Int32), "AWT_AWT_ID", GetType(Int32), "AWT_AW_ID", GetType(String), "AWT_Title", GetType(String), "AWT_Icon", GetType(Int32), "AWT_ToolTip", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if the base NewRow returns any row type other than
            ''' _ReportWizardTreeRow.
            ''' </summary>
            Public Function New_ReportWizardTreeRow() As _ReportWizardTreeRow
                Return CType(NewRow(), _ReportWizardTreeRow)
            End Function
        End Class

        Public Class _ReportWizardTreeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
