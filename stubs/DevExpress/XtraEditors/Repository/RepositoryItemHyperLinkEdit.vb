' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit (settings of a hyperlink editor).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property Caption As String = ""
        Public Property SingleClick As Boolean
        Public Property LinkColor As System.Drawing.Color
        Public Property BrowserWindowStyle As System.Diagnostics.ProcessWindowStyle
    End Class
End Namespace
