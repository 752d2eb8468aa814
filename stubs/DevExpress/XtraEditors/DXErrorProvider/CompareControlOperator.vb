' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator (enumeration).
Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum CompareControlOperator
        Equals
        NotEquals
        NotEqual
        Less
        LessOrEqual
        Greater
        GreaterOrEqual
    End Enum
End Namespace
