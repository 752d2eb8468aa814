' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.TabPageChangingEventArgs.
Namespace DevExpress.XtraTab
    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs

        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            MyBase.New(prevPage, page)
        End Sub

        Public Property Cancel As Boolean
    End Class
End Namespace
