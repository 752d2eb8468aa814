' Stand-in for the DevExpress grid suite: the row indicator drawn by CustomDrawRowIndicator.
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class IndicatorObjectInfoArgs
        Public Property DisplayText As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property IsRowIndicator As Boolean = True
    End Class
End Namespace
