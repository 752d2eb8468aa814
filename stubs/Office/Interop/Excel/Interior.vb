' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.Interior; it keeps what is set.
Namespace Microsoft.Office.Interop.Excel
    Public Class Interior
        Public Property Color As Object
    End Class
End Namespace
