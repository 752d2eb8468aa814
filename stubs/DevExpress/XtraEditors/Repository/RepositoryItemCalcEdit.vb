' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit (settings of a calculator editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
        Public Property Precision As Integer = 6
        Public Property ShowCloseButton As Boolean
        Public Property IsFloatValue As Boolean = True
    End Class
End Namespace
