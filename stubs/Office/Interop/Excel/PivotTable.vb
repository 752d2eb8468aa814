' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.PivotTable; a template's pivot
' table is not rebuilt here.
Namespace Microsoft.Office.Interop.Excel
    Public Class PivotTable
        Public Function PivotCache() As PivotCache
            Return New PivotCache()
        End Function
    End Class
End Namespace
