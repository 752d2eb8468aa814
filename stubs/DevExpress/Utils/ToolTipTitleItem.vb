' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipTitleItem.
Namespace DevExpress.Utils
    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class
End Namespace
