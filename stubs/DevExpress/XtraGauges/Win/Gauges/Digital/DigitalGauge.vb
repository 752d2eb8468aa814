' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge.
Namespace DevExpress.XtraGauges.Win.Gauges.Digital
    Public Class DigitalGauge
        Inherits DevExpress.XtraGauges.Win.Base.GaugeBase

        Private m_Text As String

        Public Sub New()
            BackgroundLayers = New DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of DigitalBackgroundLayerComponent)(Me)
        End Sub

        Public ReadOnly Property BackgroundLayers As DevExpress.XtraGauges.Win.Base.GaugeComponentCollection(Of DigitalBackgroundLayerComponent)
        Public ReadOnly Property AppearanceOn As New DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance()
        Public ReadOnly Property AppearanceOff As New DevExpress.XtraGauges.Core.Drawing.BaseShapeAppearance()
        ''' <summary>
        ''' DigitCount and both appearances are not applied; Text is drawn whole in the control's
        ''' font, not as segment digits.
        ''' </summary>
        Public Property DigitCount As Integer

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
                Changed()
            End Set
        End Property
    End Class
End Namespace
