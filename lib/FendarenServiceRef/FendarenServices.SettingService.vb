' The shared client of the SettingService service reference.
Partial Public Module FendarenServices
    Public SettingService As RS_Setting.SettingServiceClient
End Module
