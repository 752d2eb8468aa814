' Stand-in for the enumerations the service references share (the deal kind GetExchangeRate takes).
Public Class FendarenServiceEnum

    Public Enum FendarenDealType
        FXDeal = 1
    End Enum

End Class
