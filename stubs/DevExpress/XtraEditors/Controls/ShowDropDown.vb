' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ShowDropDown (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum ShowDropDown
        SingleClick
        DoubleClick
        Never
    End Enum
End Namespace
