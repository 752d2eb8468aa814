' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase (a look-up whose list is a grid view; the view's settings are kept).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemGridLookUpEditBase
        Inherits RepositoryItemLookUpEditBase

        Public Property View As DevExpress.XtraGrid.Views.Grid.GridView

        Public Property PopupView As DevExpress.XtraGrid.Views.Grid.GridView
            Get
                Return View
            End Get
            Set(value As DevExpress.XtraGrid.Views.Grid.GridView)
                View = value
            End Set
        End Property
    End Class
End Namespace
