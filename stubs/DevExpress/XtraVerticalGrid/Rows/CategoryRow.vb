' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.Rows.CategoryRow.
Namespace DevExpress.XtraVerticalGrid.Rows
    Public Class CategoryRow
        Inherits BaseRow

        Public Sub New()
        End Sub

        Public Sub New(caption As String)
            Properties.Caption = caption
        End Sub
    End Class
End Namespace
