' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.DefaultBoolean.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
End Namespace
