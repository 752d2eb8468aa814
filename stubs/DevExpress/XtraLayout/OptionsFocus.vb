' Stand-in for the DevExpress WinForms suite: the focus options of a DevExpress.XtraLayout.LayoutControl (kept).
Namespace DevExpress.XtraLayout
    Public Class OptionsFocus
        Public Property EnableAutoTabOrder As Boolean = True
    End Class
End Namespace
