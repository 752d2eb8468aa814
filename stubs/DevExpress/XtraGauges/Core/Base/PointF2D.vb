' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Base.PointF2D.
Namespace DevExpress.XtraGauges.Core.Base
    Public Structure PointF2D
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Structure
End Namespace
