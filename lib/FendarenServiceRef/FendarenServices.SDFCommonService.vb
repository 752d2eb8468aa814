' The shared client of the SDFCommonService service reference.
Partial Public Module FendarenServices
    Public SDFCommonService As RS_SDFCommon.SDFCommonServiceClient
End Module
