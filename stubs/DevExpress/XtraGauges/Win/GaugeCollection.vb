' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.GaugeCollection.
Namespace DevExpress.XtraGauges.Win
    Public Class GaugeCollection
        Inherits List(Of DevExpress.XtraGauges.Base.IGauge)

        Private ReadOnly m_Owner As GaugeControl

        Friend Sub New(owner As GaugeControl)
            m_Owner = owner
        End Sub

        ''' <summary>
        ''' Only this method sets each gauge's Owner and repaints; gauges added by Add never repaint
        ''' the control.
        ''' </summary>
        Public Overloads Sub AddRange(gauges As DevExpress.XtraGauges.Base.IGauge())
            MyBase.AddRange(gauges)
            For Each g As DevExpress.XtraGauges.Base.IGauge In gauges
                Dim b = TryCast(g, DevExpress.XtraGauges.Win.Base.GaugeBase)
                If b IsNot Nothing Then b.Owner = m_Owner
            Next
            m_Owner.Invalidate()
        End Sub
    End Class
End Namespace
