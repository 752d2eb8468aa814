' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit (settings of a look-up with a grid list).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
    End Class
End Namespace
