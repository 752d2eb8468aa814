' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.WordWrap.
Namespace DevExpress.Utils
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
End Namespace
