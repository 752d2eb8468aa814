' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.IndicatorStateCollection.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class IndicatorStateCollection
        Inherits List(Of IIndicatorState)

        Public Overloads Sub AddRange(states As IIndicatorState())
            MyBase.AddRange(states)
        End Sub
    End Class
End Namespace
