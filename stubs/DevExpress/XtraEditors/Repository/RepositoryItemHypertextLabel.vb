' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemHypertextLabel (settings of a cell that shows formatted text).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemHypertextLabel
        Inherits RepositoryItem
    End Class
End Namespace
