''' <summary>
''' A fund's discretionary flag, as its list on the fund wizard numbers it: 0 N/A, 1 discretionary, 2 non-discretionary.
''' </summary>
Public Enum FlagDiscretionary
    No = 0
    Discretionary = 1
    NonDiscretionary = 2
End Enum
