' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarOptions (kept, not applied).
Namespace DevExpress.XtraBars
    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
    End Class
End Namespace
