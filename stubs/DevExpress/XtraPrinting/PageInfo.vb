' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.PageInfo.
Namespace DevExpress.XtraPrinting
    Public Enum PageInfo
        None = 0
        Number = 1
        NumberOfTotal = 2
        RomLowNumber = 3
        RomHiNumber = 4
        DateTime = 5
        UserName = 6
        Total = 7
    End Enum
End Namespace
