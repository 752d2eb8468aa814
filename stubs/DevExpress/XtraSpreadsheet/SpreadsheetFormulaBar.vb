' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.SpreadsheetFormulaBar.
Namespace DevExpress.XtraSpreadsheet
    Public Class SpreadsheetFormulaBar
        Inherits System.Windows.Forms.UserControl

        Public Property SpreadsheetControl As SpreadsheetControl
    End Class
End Namespace
