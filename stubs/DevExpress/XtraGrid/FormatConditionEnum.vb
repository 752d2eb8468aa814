' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.FormatConditionEnum.
Namespace DevExpress.XtraGrid
    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum
End Namespace
