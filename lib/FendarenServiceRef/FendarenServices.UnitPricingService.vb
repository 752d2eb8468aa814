' The shared client of the UnitPricingService service reference.
Partial Public Module FendarenServices
    Public UnitPricingService As RS_UnitPricing.UnitPricingServiceClient
End Module
