' Stand-in for the DevExpress WinForms suite: DevExpress.Data.Mask.NumericMaskManager (marks a numeric mask).
Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
End Namespace
