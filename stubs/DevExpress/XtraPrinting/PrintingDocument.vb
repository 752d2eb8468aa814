' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PrintingDocument.
Namespace DevExpress.XtraPrinting
    Public Class PrintingDocument
        Public Property AutoFitToPagesWidth As Integer
        Public Property Name As String
    End Class
End Namespace
