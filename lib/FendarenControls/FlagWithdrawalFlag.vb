''' <summary>
''' A fund's withdrawal flag, as its list on the fund wizard numbers it: 0 normal, 1 full withdrawal.
''' </summary>
Public Enum FlagWithdrawalFlag
    No = 0
    FullWithdrawal = 1
End Enum
