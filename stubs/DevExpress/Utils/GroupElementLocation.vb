' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.GroupElementLocation.
Namespace DevExpress.Utils
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
End Namespace
