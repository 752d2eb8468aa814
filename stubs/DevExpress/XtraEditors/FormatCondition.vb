' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.FormatCondition (enumeration).
Namespace DevExpress.XtraEditors
    Public Enum FormatCondition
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
