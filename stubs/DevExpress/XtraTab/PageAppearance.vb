' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTab.PageAppearance (kept, not drawn).
Namespace DevExpress.XtraTab
    Public Class PageAppearance
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property PageClient As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
