''' <summary>
''' The report designer opened from the ribbon, on a new blank report. Stored reports are opened
''' in the designer through ReportDesigner.OpenDesigner.
''' </summary>
Public Class FormRRDxReportDesigner
    Inherits DevExpress.XtraReports.UserDesigner.XRDesignRibbonFormEx

    Public Sub New()
        Me.Text = "Report Designer"
        Me.DesignPanel.OpenReport(New DevExpress.XtraReports.UI.XtraReport())
    End Sub
End Class
