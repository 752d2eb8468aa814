' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.GridBandColumnCollection (the columns under a band).
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class GridBandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)

        Private ReadOnly m_Band As GridBand

        Public Sub New(band As GridBand)
            m_Band = band
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As BandedGridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(c.Name, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Sub AddRange(columns As BandedGridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            If item.m_OwnerBand IsNot Nothing AndAlso item.m_OwnerBand IsNot m_Band Then item.m_OwnerBand.Columns.Remove(item)
            If Contains(item) Then Return
            item.m_OwnerBand = m_Band
            MyBase.InsertItem(index, item)
            ' A column placed under a band belongs to the band's view too.
            If m_Band.View IsNot Nothing AndAlso Not m_Band.View.Columns.Contains(item) Then m_Band.View.Columns.Add(item)
            If m_Band.View IsNot Nothing Then m_Band.View.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).m_OwnerBand = Nothing
            MyBase.RemoveItem(index)
        End Sub
    End Class
End Namespace
