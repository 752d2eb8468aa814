' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent.
Namespace DevExpress.XtraGauges.Win.Gauges.State
    Public Class StateIndicatorComponent
        Inherits DevExpress.XtraGauges.Win.Base.GaugeComponent

        Private m_StateIndex As Integer

        Public Property StateIndex As Integer
            Get
                Return m_StateIndex
            End Get
            Set(value As Integer)
                m_StateIndex = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Center, Size and States are stored only; the control draws one centred disc coloured by
        ''' StateIndex.
        ''' </summary>
        Public Property Center As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property Size As SizeF
        Public ReadOnly Property States As New DevExpress.XtraGauges.Core.Model.IndicatorStateCollection()
    End Class
End Namespace
