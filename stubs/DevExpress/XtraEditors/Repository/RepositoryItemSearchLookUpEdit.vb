' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit (settings of a look-up with a searchable grid list).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEditBase
    End Class
End Namespace
