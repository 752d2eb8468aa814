' Stand-in for the DevExpress WinForms suite: the drop-down options of a navigation tile (kept, not drawn).
Imports System.Drawing

Namespace DevExpress.XtraBars.Navigation
    Public Class TileNavTileDropDownOptions
        Public Property BeakColor As Color = Color.Empty
    End Class
End Namespace
