' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent.
Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class ArcScaleComponent
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent

        Private m_Value As Single
        Private m_MaxValue As Single = 100

        Public Property Value As Single
            Get
                Return m_Value
            End Get
            Set(value As Single)
                m_Value = value
                Changed()
            End Set
        End Property

        Public Property MaxValue As Single
            Get
                Return m_MaxValue
            End Get
            Set(value As Single)
                m_MaxValue = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Only Value and MaxValue repaint and reach the drawing, as "Value / MaxValue". MinValue,
        ''' the angles, the ticks and the animation settings are stored only.
        ''' </summary>
        Public Property MinValue As Single
        Public Property Center As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property StartAngle As Single
        Public Property EndAngle As Single
        Public Property RadiusX As Single
        Public Property RadiusY As Single
        Public Property MajorTickCount As Integer
        Public Property MinorTickCount As Integer
        Public Property EnableAnimation As Boolean
        Public Property EasingMode As DevExpress.XtraGauges.Core.Model.EasingMode
        Public Property EasingFunction As DevExpress.XtraGauges.Core.Model.EasingFunctionBase
        Public ReadOnly Property MajorTickmark As New DevExpress.XtraGauges.Core.Model.TickmarkOptions()
        Public ReadOnly Property MinorTickmark As New DevExpress.XtraGauges.Core.Model.TickmarkOptions()
        Public ReadOnly Property AppearanceMajorTickmark As New DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance()
        Public ReadOnly Property AppearanceMinorTickmark As New DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance()
        Public ReadOnly Property AppearanceTickmarkText As New DevExpress.XtraGauges.Core.Drawing.BaseTextAppearance()
    End Class
End Namespace
