' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.ViewInfo.CheckEditViewInfo (what a check box draws).
Namespace DevExpress.XtraEditors.ViewInfo
    Public Class CheckEditViewInfo
        Public Sub New(item As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Public Property State As DevExpress.Utils.Drawing.ObjectState
        Public Property Editable As Boolean = True
        Public Property Bounds As System.Drawing.Rectangle
        Public Property EditValue As Object
        ' Reads the value to draw from the editor the settings belong to.
        Public Sub CalcViewInfo(g As System.Drawing.Graphics)
            If Item.OwnerEdit IsNot Nothing Then EditValue = Item.OwnerEdit.EditValue
        End Sub
        Public ReadOnly Property CheckState As System.Windows.Forms.CheckState
            Get
                If DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase.ValuesEqual(EditValue, Item.ValueChecked) Then Return System.Windows.Forms.CheckState.Checked
                ' Only Nothing or DBNull give Indeterminate here, whereas DevExpress compares the
                ' value with ValueGrayed.
                If Item.AllowGrayed AndAlso (EditValue Is Nothing OrElse IsDBNull(EditValue)) Then Return System.Windows.Forms.CheckState.Indeterminate
                Return System.Windows.Forms.CheckState.Unchecked
            End Get
        End Property
    End Class
End Namespace
