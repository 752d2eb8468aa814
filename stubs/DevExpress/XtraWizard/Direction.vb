' Stand-in for the DevExpress WinForms suite: DevExpress.XtraWizard.Direction.
Namespace DevExpress.XtraWizard
    Public Enum Direction
        Forward
        Backward
    End Enum
End Namespace
