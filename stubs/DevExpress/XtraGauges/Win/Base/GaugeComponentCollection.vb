' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Base.GaugeComponentCollection.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class GaugeComponentCollection (Of T As GaugeComponent)
        Inherits List(Of T)

        Private ReadOnly m_Gauge As GaugeBase

        Friend Sub New(gauge As GaugeBase)
            m_Gauge = gauge
        End Sub

        ''' <summary>
        ''' Only this method links items to the gauge; items added by Add or Insert get no Gauge, so
        ''' their changes repaint nothing.
        ''' </summary>
        Public Overloads Sub AddRange(items As T())
            MyBase.AddRange(items)
            For Each c As T In items
                c.Gauge = m_Gauge
            Next
        End Sub
    End Class
End Namespace
