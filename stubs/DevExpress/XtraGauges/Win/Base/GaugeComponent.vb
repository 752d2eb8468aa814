' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Win.Base.GaugeComponent.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class GaugeComponent
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String
        Public Property ZOrder As Integer
        Friend Property Gauge As GaugeBase

        Friend Sub Changed()
            If Gauge IsNot Nothing Then Gauge.Changed()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, so each change during initialization repaints at once,
        ''' whereas DevExpress holds updates back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
