' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.ViewInfo.ClosePageButtonEventArgs (the page whose close was chosen).
Namespace DevExpress.XtraTab.ViewInfo
    Public Class ClosePageButtonEventArgs
        Inherits EventArgs

        Public Sub New(page As XtraTabPage)
            Me.Page = page
        End Sub

        Public ReadOnly Property Page As XtraTabPage
    End Class
End Namespace
