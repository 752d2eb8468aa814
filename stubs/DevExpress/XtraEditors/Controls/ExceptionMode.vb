' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ExceptionMode (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum ExceptionMode
        [Default]
        DisplayError
        NoAction
        ThrowException
        Ignore
    End Enum
End Namespace
