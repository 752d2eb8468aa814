' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridPageSettings.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotGridPageSettings
        Public Property Landscape As Boolean
        Public Property Margins As System.Drawing.Printing.Margins
        Public Property PaperKind As System.Drawing.Printing.PaperKind
    End Class
End Namespace
