' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemBaseSpinEdit (settings of an editor with spin buttons).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemBaseSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Buttons.Clear()
            Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.SpinUp) With {.Visible = False})
    Buttons.HoldsDefaults = True
        End Sub
        Public Property SpinStyle As Integer
        Public Property AllowMouseWheelSpin As Boolean = True
        Public Property CloseUpKey As DevExpress.Utils.KeyShortcut
    End Class
End Namespace
