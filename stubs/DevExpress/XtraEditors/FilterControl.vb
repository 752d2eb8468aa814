' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FilterControl (a filter editor, kept).
Namespace DevExpress.XtraEditors
    Public Class FilterControl
        Inherits System.Windows.Forms.Control
        Public Property UseMenuForOperandsAndOperators As Boolean = True
    End Class
End Namespace
