''' <summary>A cash placement's accrued valuation flag (FoCshAccruedValuation): the index of its description, Str_StrCmdCshValuation0 then Str_StrCmdCshValuation1.</summary>
Public Enum RS_AccruedValuationCshFo
    Y = 0
    N = 1
End Enum
