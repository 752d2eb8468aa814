' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ChartTitleCollection.
Namespace DevExpress.XtraCharts
    Public Class ChartTitleCollection
        Inherits System.Collections.ObjectModel.Collection(Of ChartTitle)

        Private ReadOnly m_Owner As ChartControl

        Friend Sub New(owner As ChartControl)
            m_Owner = owner
        End Sub

        Public Sub AddRange(titles As ChartTitle())
            For Each t As ChartTitle In titles
                Add(t)
            Next
            ' Add alone, unlike AddRange, triggers no repaint.
            m_Owner.RequestRebuild()
        End Sub
    End Class
End Namespace
