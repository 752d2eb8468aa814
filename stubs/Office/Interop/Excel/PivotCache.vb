' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.PivotCache; Refresh does nothing.
Namespace Microsoft.Office.Interop.Excel
    Public Class PivotCache
        Public Sub Refresh()
        End Sub
    End Class
End Namespace
