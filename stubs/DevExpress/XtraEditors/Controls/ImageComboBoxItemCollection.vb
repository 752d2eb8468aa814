' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection (the items of an image combo box).
Namespace DevExpress.XtraEditors.Controls
    Public Class ImageComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ImageComboBoxItem)
        Public Sub AddRange(items As ImageComboBoxItem())
            For Each i As ImageComboBoxItem In items
                Add(i)
            Next
        End Sub
        Public Function GetItem(value As Object) As ImageComboBoxItem
            For Each i As ImageComboBoxItem In Me
                If Object.Equals(i.Value, value) Then Return i
            Next
            Return Nothing
        End Function
    End Class
End Namespace
