' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.ScrollVisibility.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum
End Namespace
