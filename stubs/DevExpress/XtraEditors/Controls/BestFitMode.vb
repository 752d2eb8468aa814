' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.BestFitMode (enumeration).
Namespace DevExpress.XtraEditors.Controls
    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum
End Namespace
