' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.
Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum
End Namespace
