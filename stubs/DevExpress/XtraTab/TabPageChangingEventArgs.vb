' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabPageChangingEventArgs.
Namespace DevExpress.XtraTab
    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs

        Public Sub New(page As XtraTabPage)
            MyBase.New(page)
        End Sub

        Public Property Cancel As Boolean
    End Class
End Namespace
