' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox (settings of an image combo box).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        ''' <summary>
        ''' Changes to this collection do not call OnPropertiesChanged, unlike the base Items;
        ''' DevExpress reports item changes.
        ''' </summary>
        Public Shadows ReadOnly Property Items As New DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection()
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment
        Public Overrides Function GetDisplayText(format As DevExpress.Utils.FormatInfo, editValue As Object) As String
            Dim i As DevExpress.XtraEditors.Controls.ImageComboBoxItem = Items.GetItem(editValue)
            If i IsNot Nothing Then Return i.Description
            Return MyBase.GetDisplayText(format, editValue)
        End Function
    End Class
End Namespace
