' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Drawing.BrushObject.
Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class BrushObject
        Public Property Color As Color
    End Class
End Namespace
