''' <summary>How a transaction came in (qTranMethod): a key-in is 1, as the cash placement screens store it.</summary>
Public Enum RS_TransactionMethod
    Keyin = 1
End Enum
