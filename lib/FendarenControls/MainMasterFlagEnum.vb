''' <summary>
''' A position master's qMasterFlag: 1 is the master of a fund's holding of one stock (master ID
''' "fund*stock").
''' </summary>
Public Enum MainMasterFlagEnum
    FUND = 1
End Enum
