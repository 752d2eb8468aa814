' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipIconType.
Namespace DevExpress.Utils
    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        WindLogo
    End Enum
End Namespace
