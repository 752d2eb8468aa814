' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Base.GaugeBase.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class GaugeBase
        Implements DevExpress.XtraGauges.Base.IGauge
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String Implements DevExpress.XtraGauges.Base.IGauge.Name
        Public Property Bounds As Rectangle Implements DevExpress.XtraGauges.Base.IGauge.Bounds
        Friend Property Owner As DevExpress.XtraGauges.Win.GaugeControl

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, so changes made during initialization repaint at once,
        ''' whereas DevExpress holds them back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
