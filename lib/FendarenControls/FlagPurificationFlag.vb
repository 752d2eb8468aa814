''' <summary>
''' A fund's income purification flag, as its list on the fund wizard numbers it: 0 No, 1 Yes.
''' </summary>
Public Enum FlagPurificationFlag
    No = 0
    Yes = 1
End Enum
