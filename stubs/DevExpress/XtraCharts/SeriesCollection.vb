' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SeriesCollection.
Namespace DevExpress.XtraCharts
    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)

        Private ReadOnly m_Owner As ChartControl

        Friend Sub New(owner As ChartControl)
            m_Owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property

        Public Sub AddRange(series As Series())
            For Each s As Series In series
                Add(s)
            Next
        End Sub

        Public Function ToArray() As Series()
            Return Enumerable.ToArray(Me)
        End Function

        ''' <summary>
        ''' Only insertion and Clear request a rebuild here, and removing one series does not, while
        ''' the suite redraws the chart without it.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            item.Owner = m_Owner
            m_Owner.RequestRebuild()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_Owner.RequestRebuild()
        End Sub
    End Class
End Namespace
