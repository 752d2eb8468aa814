' Stand-in for the DevExpress WinForms suite: the table options of a DevExpress.XtraLayout.LayoutControlGroup (kept).
Namespace DevExpress.XtraLayout
    Public Class OptionsTableLayoutGroup
        Public ReadOnly Property ColumnDefinitions As New List(Of ColumnDefinition)
        Public ReadOnly Property RowDefinitions As New List(Of RowDefinition)
    End Class
End Namespace
