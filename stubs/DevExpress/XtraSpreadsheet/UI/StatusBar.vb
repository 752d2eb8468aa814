' Stand-in for the DevExpress WinForms suite: DevExpress.XtraSpreadsheet.UI.StatusBar.
Namespace DevExpress.XtraSpreadsheet.UI
    Public Class StatusBar
        Inherits DevExpress.XtraBars.Bar

        Public Property Control As DevExpress.XtraSpreadsheet.SpreadsheetControl
    End Class
End Namespace
