' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar (settings of a running progress bar).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property MarqueeAnimationSpeed As Integer = 100
        Public Property Stopped As Boolean
    End Class
End Namespace
