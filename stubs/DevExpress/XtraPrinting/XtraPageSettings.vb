' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.XtraPageSettings.
Namespace DevExpress.XtraPrinting
    Public Class XtraPageSettings
        Public Property Landscape As Boolean
        Public Property LeftMargin As Integer
        Public Property RightMargin As Integer
        Public Property TopMargin As Integer
        Public Property BottomMargin As Integer
        Public Property PaperKind As Object
    End Class
End Namespace
