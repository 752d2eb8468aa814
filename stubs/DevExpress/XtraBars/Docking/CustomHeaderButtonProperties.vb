' Stand-in for the DevExpress WinForms suite: the properties of a DevExpress.XtraBars.Docking.CustomHeaderButton.
Namespace DevExpress.XtraBars.Docking
    Public Class CustomHeaderButtonProperties
        Implements DevExpress.XtraBars.Docking2010.IButtonProperties

        Public Property Caption As String = "" Implements DevExpress.XtraBars.Docking2010.IButtonProperties.Caption
        Public Property Checked As Boolean Implements DevExpress.XtraBars.Docking2010.IButtonProperties.Checked
        ''' <summary>
        ''' Plain values: changing them after insertion leaves the header as it was, unlike
        ''' DevExpress.
        ''' </summary>
        Public Property Visible As Boolean = True Implements DevExpress.XtraBars.Docking2010.IButtonProperties.Visible
        Public Property Enabled As Boolean = True Implements DevExpress.XtraBars.Docking2010.IButtonProperties.Enabled
        Public Property Tag As Object Implements DevExpress.XtraBars.Docking2010.IButtonProperties.Tag
        Public Property ToolTip As String = ""
        Public Property Style As DevExpress.XtraBars.Docking2010.ButtonStyle
    End Class
End Namespace
