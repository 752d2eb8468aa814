' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.HorzAlignment.
Namespace DevExpress.Utils
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
End Namespace
