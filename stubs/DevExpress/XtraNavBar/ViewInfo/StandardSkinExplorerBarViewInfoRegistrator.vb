' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.ViewInfo.StandardSkinExplorerBarViewInfoRegistrator (a view name, kept).
Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class StandardSkinExplorerBarViewInfoRegistrator
        Public Sub New()
        End Sub

        Public Sub New(skinName As String)
            Me.SkinName = skinName
        End Sub

        Public ReadOnly Property SkinName As String
    End Class
End Namespace
