''' <summary>
''' What a dealer limit is checked by (its CheckLevel): 0 fund, stock and broker; 1 compliance
''' asset class only; 2 stock.
''' </summary>
Public Enum eDealerLimitLevel
    Fund = 0
    Sector = 1
    SecCode = 2
End Enum
