' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabPageChangedEventArgs.
Namespace DevExpress.XtraTab
    Public Class TabPageChangedEventArgs
        Inherits EventArgs

        Public Sub New(page As XtraTabPage)
            Me.Page = page
        End Sub

        Public ReadOnly Property Page As XtraTabPage
    End Class
End Namespace
