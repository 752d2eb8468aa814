' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.ConditionOperator (enumeration).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ConditionOperator
        None
        Equals
        NotEquals
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        GreaterThanOrEqual
        LessOrEqual
        BeginsWith
        EndsWith
        Contains
        NotContains
        [Like]
        NotLike
        IsBlank
        IsNotBlank
        AnyOf
        NotAnyOf
    End Enum
End Namespace
