' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemProgressBar (settings of a progress bar).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
    End Class
End Namespace
