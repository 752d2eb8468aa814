' Stand-in for the DevExpress WinForms suite: the state appearances of a DevExpress.XtraBars.BarItem (kept, not drawn).
Namespace DevExpress.XtraBars
    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Pressed As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Disabled As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
