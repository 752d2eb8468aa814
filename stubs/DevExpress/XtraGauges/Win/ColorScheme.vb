' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.ColorScheme.
Namespace DevExpress.XtraGauges.Win
    Public Class ColorScheme
        Public Property Color As Color
    End Class
End Namespace
