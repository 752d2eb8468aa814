''' <summary>
''' A fund's UPMultiClassType, as its list on the fund wizard numbers it: 0 not multi-class,
''' 1 base fund, 2 multi-class (sub) fund.
''' </summary>
Public Enum UPMultiClassType
    No = 0
    BaseFund = 1
    SubFund = 2
End Enum
