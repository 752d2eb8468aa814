' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.SuperToolTipSetupArgs (a title and contents for SuperToolTip.Setup).
Namespace DevExpress.Utils
    Public Class SuperToolTipSetupArgs
        Public ReadOnly Property Title As New ToolTipTitleItem()
        Public ReadOnly Property Contents As New ToolTipItem()
    End Class
End Namespace
