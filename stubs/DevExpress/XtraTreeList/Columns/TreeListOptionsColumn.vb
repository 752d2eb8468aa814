' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.Columns.TreeListOptionsColumn.
Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowSort As Boolean = True
    End Class
End Namespace
