' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.Utils.LayoutVisibility.
Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum
End Namespace
