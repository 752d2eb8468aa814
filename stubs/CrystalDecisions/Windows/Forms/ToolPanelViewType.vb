' Stand-in for the Crystal Reports engine: CrystalDecisions.Windows.Forms.ToolPanelViewType.
Namespace CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None = 0
    End Enum
End Namespace
