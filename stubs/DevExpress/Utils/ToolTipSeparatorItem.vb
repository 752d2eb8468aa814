' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipSeparatorItem.
Namespace DevExpress.Utils
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class
End Namespace
