' The shared client of the AssetClassPricingService service reference.
Partial Public Module FendarenServices
    Public AssetClassPricingService As RS_AssetClassPricingService.AssetClassPricingServiceClient
End Module
