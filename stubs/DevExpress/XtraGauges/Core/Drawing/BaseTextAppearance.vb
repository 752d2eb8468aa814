' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Drawing.BaseTextAppearance.
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class BaseTextAppearance
        Public Property Font As Font
        Public Property TextBrush As BrushObject
    End Class
End Namespace
