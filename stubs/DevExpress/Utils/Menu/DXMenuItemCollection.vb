' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.Menu.DXMenuItemCollection.
Namespace DevExpress.Utils.Menu
    Public Class DXMenuItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DXMenuItem)
    End Class
End Namespace
