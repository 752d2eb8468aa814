' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup (settings of a radio group).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.RadioGroupItemCollection()
        Public Property Columns As Integer
        Public Property EnableFocusRect As Boolean
        ''' <summary>
        ''' ItemsLayout is an Integer in this stub, while DevExpress types it as an enum.
        ''' </summary>
        Public Property ItemsLayout As Integer
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment
        Public Event SelectedIndexChanged As EventHandler
        Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
    End Class
End Namespace
