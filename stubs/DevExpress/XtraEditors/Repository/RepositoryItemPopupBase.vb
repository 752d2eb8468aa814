' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemPopupBase (settings of an editor with a drop-down).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Buttons.Clear()
            Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo))
    Buttons.HoldsDefaults = True
        End Sub
        Public Property ShowDropDown As DevExpress.XtraEditors.Controls.ShowDropDown
        Public Property PopupFormMinSize As System.Drawing.Size
        Public Property PopupFormSize As System.Drawing.Size
        Public Property PopupSizeable As Boolean = True
        Public Property ShowPopupCloseButton As Boolean = True
        Public Property PopupBorderStyle As DevExpress.XtraEditors.Controls.PopupBorderStyles
        Public Property CloseUpKey As DevExpress.Utils.KeyShortcut
        Public Property ImmediatePopup As Boolean
        Public Property ActionButtonIndex As Integer
        Public ReadOnly Property AppearanceDropDown As New DevExpress.Utils.AppearanceObject()
        Public Event Popup As EventHandler
        Public Event CloseUp As DevExpress.XtraEditors.Controls.CloseUpEventHandler
        Public Event Closed As DevExpress.XtraEditors.Controls.ClosedEventHandler
        Public Event QueryPopUp As System.ComponentModel.CancelEventHandler
        ''' <summary>
        ''' This event can never be raised, because VB allows RaiseEvent only inside the declaring
        ''' class and this class has no raiser for it; DevExpress raises QueryCloseUp before the
        ''' drop-down closes, so handlers can cancel it.
        ''' </summary>
        Public Event QueryCloseUp As System.ComponentModel.CancelEventHandler
        Friend Sub RaisePopup(sender As Object, e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub
        Friend Sub RaiseCloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs)
            RaiseEvent CloseUp(sender, e)
        End Sub
        Friend Sub RaiseClosed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs)
            RaiseEvent Closed(sender, e)
        End Sub
        Friend Sub RaiseQueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs)
            RaiseEvent QueryPopUp(sender, e)
        End Sub
    End Class
End Namespace
