' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ErrorType (enumeration).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ErrorType
        [Default]
        None
        Information
        Warning
        Critical
        User1
        User2
        User3
        User4
        User5
        User6
        User7
        User8
        User9
    End Enum
End Namespace
