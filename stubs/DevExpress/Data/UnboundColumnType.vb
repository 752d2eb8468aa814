' Stand-in for the DevExpress grid suite's DevExpress.Data.UnboundColumnType.
Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum
End Namespace
