' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.Rows.EditorRow.
Namespace DevExpress.XtraVerticalGrid.Rows
    Public Class EditorRow
        Inherits BaseRow
    End Class
End Namespace
