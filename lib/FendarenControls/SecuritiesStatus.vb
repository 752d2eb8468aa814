''' <summary>
''' A security's Inactive value: 0 active, 1 inactive, 2 matured, 99 new and waiting for approval.
''' </summary>
Public Enum SecuritiesStatus
    Active = 0
    Inactive = 1
    Matured = 2
    IXVERIXCodeApproval = 99
End Enum
