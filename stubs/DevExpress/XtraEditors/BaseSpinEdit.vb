' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.BaseSpinEdit (an editor that the arrow keys step).
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class BaseSpinEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemBaseSpinEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemBaseSpinEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemBaseSpinEdit)
            End Get
        End Property
    End Class
End Namespace
