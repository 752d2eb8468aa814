' Stand-in for the business-date cycles that UtilityService.GetBoBizDate takes as its first argument (0, the local business date, as its other callers pass).
Public Enum BoBizDateCurrenCy
    BizDateLocal = 0
End Enum
