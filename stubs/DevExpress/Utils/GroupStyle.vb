' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.GroupStyle (a group box's look; kept, not drawn).
' Written minimal by the "editors" part for its GroupControl and button image options; the "bars" part owns it.
Namespace DevExpress.Utils
    Public Enum GroupStyle
        [Default]
        Standard
        Light
        Title
        Card
    End Enum
End Namespace
