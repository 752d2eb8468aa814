' Stand-in for the DevExpress WinForms suite: the menu appearance of a DevExpress.XtraBars.BarSubItem (kept, not drawn).
Namespace DevExpress.XtraBars
    Public Class BarSubItemMenuAppearance
        Public ReadOnly Property HeaderItemAppearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Menu As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
