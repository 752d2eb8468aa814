' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.SerializableAppearanceObject.
Namespace DevExpress.Utils
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class
End Namespace
