' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Base.LabelComponent.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class LabelComponent
        Inherits GaugeComponent

        Private m_Text As String
        Public ReadOnly Property AppearanceText As New DevExpress.XtraGauges.Core.Drawing.BaseTextAppearance()
        Public Property Position As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property Size As SizeF

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                ' Only Text repaints; Position, Size and AppearanceText are stored and never
                ' drawn.
                m_Text = value
                Changed()
            End Set
        End Property
    End Class
End Namespace
