' Stand-in for the counterparty kinds (qCPType of aaAAACounterPartySdf) the service references take.
Public Enum CounterPartyType
    Broker = 1
End Enum
