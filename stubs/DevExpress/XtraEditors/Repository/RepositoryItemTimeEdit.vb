' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit (settings of a time editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemBaseSpinEdit
        Public Property TimeEditStyle As Integer
        Public Property TouchUIMinTimeSpan As TimeSpan
    End Class
End Namespace
