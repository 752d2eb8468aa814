' Stand-in for the DevExpress WinForms suite: the table cell of a DevExpress.XtraLayout.LayoutControlItem (kept).
Namespace DevExpress.XtraLayout
    Public Class OptionsTableLayoutItem
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
    End Class
End Namespace
