' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipItem.
Namespace DevExpress.Utils
    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
End Namespace
