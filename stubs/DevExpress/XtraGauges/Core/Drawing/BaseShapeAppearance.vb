' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance.
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class BaseShapeAppearance
        Public Property ContentBrush As BrushObject
        Public Property BorderBrush As BrushObject
        Public Property BorderWidth As Single
    End Class
End Namespace
