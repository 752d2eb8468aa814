''' <summary>
''' A fund's UT flag, as its list on the fund wizard numbers it: 0 SMF (not a unit trust), 1 UTF.
''' </summary>
Public Enum FlagUTFlag
    No = 0
    Yes = 1
End Enum
