' The shared client of the SDFCommonService service reference.
Namespace FendarenServices

    Partial Public Module ServiceClients
        Public SDFCommonService As RS_SDFCommon.SDFCommonServiceClient
    End Module

End Namespace
