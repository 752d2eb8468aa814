' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Font; it keeps what is set.
Namespace Microsoft.Office.Interop.Excel
    Public Class Font
        Public Property Bold As Object
        Public Property Size As Object
    End Class
End Namespace
