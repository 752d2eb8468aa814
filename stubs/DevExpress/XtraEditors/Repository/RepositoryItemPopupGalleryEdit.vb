' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemPopupGalleryEdit (settings of a gallery drop-down).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPopupGalleryEdit
        Inherits RepositoryItemPopupBase
        Public Property Gallery As Object
    End Class
End Namespace
