' The shared client of the SettingService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SettingService As RS_Setting.SettingServiceClient
    End Module

End Namespace
