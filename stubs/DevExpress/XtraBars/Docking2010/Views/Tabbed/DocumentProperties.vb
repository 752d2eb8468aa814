' Stand-in for the DevExpress WinForms suite: the properties of a DevExpress.XtraBars.Docking2010.Views.Tabbed.Document (kept).
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Public Class DocumentProperties
        Public Property AllowClose As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowFloat As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowFloatOnDoubleClick As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowPinButton As DefaultBoolean = DefaultBoolean.Default
    End Class
End Namespace
