' Stand-in for the DevExpress WinForms suite: DevExpress.Data.Mask.DateTimeMaskManager (marks a date mask).
Namespace DevExpress.Data.Mask
    Public Class DateTimeMaskManager
    End Class
End Namespace
