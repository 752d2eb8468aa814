' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SeriesPointCollection.
Namespace DevExpress.XtraCharts
    Public Class SeriesPointCollection
        Inherits System.Collections.ObjectModel.Collection(Of SeriesPoint)

        Private ReadOnly m_Series As Series

        Friend Sub New(series As Series)
            m_Series = series
        End Sub

        Public Sub AddRange(points As SeriesPoint())
            For Each p As SeriesPoint In points
                Add(p)
            Next
        End Sub

        ''' <summary>
        ''' Removing a single point does not call Changed here, while the suite redraws the chart.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As SeriesPoint)
            MyBase.InsertItem(index, item)
            m_Series.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_Series.Changed()
        End Sub
    End Class
End Namespace
