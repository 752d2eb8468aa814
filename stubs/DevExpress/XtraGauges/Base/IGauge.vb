' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Base.IGauge.
Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
        Property Name As String
        Property Bounds As System.Drawing.Rectangle
    End Interface
End Namespace
