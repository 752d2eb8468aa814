' Stand-in for the setting kinds (S_ST_ID) of the RS_Setting service reference.
Namespace RS_Setting

    Public Enum e_SettingType
        Text = 1
        Value = 2
        [Boolean] = 3
        [Date] = 4
        Filename = 5
        CodeOption = 6
        MemoValue = 7
        FolderName = 8
    End Enum

End Namespace
