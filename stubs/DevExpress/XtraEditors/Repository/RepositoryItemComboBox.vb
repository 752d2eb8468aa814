' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemComboBox (settings of a combo box editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ComboBoxItemCollection()
        Public Property DropDownRows As Integer = 7
        Public Property DropDownItemHeight As Integer
        Public Property Sorted As Boolean
        Public Property CycleOnDblClick As Boolean = True
        Public Property UseCtrlScroll As Boolean
        Public Property HighlightedItemStyle As Integer
        Public Property HotTrackDropDownItems As Boolean = True
        Public Event SelectedIndexChanged As EventHandler
        Public Event MeasureItem As System.Windows.Forms.MeasureItemEventHandler
        ''' <summary>
        ''' DrawItem is a plain EventHandler in this stub, while DevExpress passes its DrawItem
        ''' handlers list-box draw arguments that carry the item and its bounds.
        ''' </summary>
        Public Event DrawItem As EventHandler
        Public Event SelectedValueChanged As EventHandler
        Friend Sub RaiseSelectedIndexChanged(sender As Object, e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
            RaiseEvent SelectedValueChanged(sender, e)
        End Sub
    End Class
End Namespace
