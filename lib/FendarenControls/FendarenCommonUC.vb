''' <summary>
''' Values the common screen controls share: a fund's type as GetFundType numbers it (9 a pool
''' fund, which trades with no strategy).
''' </summary>
Public Class FendarenCommonUC

    Public Enum FundType
        PoolFundType = 9
    End Enum

End Class
