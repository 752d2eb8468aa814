' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Mask.MaskType (enumeration).
Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum
End Namespace
