' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PageInfoBrick.
Namespace DevExpress.XtraPrinting
    Public Class PageInfoBrick
        Inherits TextBrick
    End Class
End Namespace
