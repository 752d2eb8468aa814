' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel._Application, the interface of Application.
Namespace Microsoft.Office.Interop.Excel
    Public Interface _Application
        ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
    End Interface
End Namespace
