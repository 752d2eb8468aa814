' Stand-in for the DevExpress grid suite: the footer cell drawn by CustomDrawFooterCell (text and value).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class FooterCellInfoArgs
        Public Property DisplayText As String = ""
        Public Property Value As Object
    End Class
End Namespace
