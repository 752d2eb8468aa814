' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking2010.IButtonProperties.
Namespace DevExpress.XtraBars.Docking2010
    Public Interface IButtonProperties
        Property Caption As String
        Property Checked As Boolean
        Property Visible As Boolean
        Property Enabled As Boolean
        Property Tag As Object
    End Interface
End Namespace
