' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UserDesigner.XRDesignRibbonFormEx.
Namespace DevExpress.XtraReports.UserDesigner
    Public Class XRDesignRibbonFormEx
        Inherits System.Windows.Forms.Form

        Public ReadOnly Property DesignPanel As New XRDesignPanel()
    End Class
End Namespace
