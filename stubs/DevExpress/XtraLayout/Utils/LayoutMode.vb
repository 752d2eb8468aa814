' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.Utils.LayoutMode.
Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutMode
        Regular
        Flow
        Table
    End Enum
End Namespace
