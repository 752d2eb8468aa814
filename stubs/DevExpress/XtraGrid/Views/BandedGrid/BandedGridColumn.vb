' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn (a column shown under a band).
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits DevExpress.XtraGrid.Columns.GridColumn

        Friend m_OwnerBand As GridBand

        Public Property RowIndex As Integer
        Public Property RowCount As Integer = 1

        Public Property OwnerBand As GridBand
            Get
                Return m_OwnerBand
            End Get
            Set(value As GridBand)
                If m_OwnerBand Is value Then Return
                If m_OwnerBand IsNot Nothing Then m_OwnerBand.Columns.Remove(Me)
                If value IsNot Nothing Then value.Columns.Add(Me)
            End Set
        End Property
    End Class
End Namespace
