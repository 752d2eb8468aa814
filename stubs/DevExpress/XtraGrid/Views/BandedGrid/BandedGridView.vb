' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.BandedGridView (a grid view whose columns sit under bands; shown band by band).
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
            Bands = New GridBandCollection(Me, Nothing)
        End Sub

        Public ReadOnly Property Bands As GridBandCollection

        Protected Friend Overrides Function CreateColumn() As GridColumn
            Return New BandedGridColumn()
        End Function

        Friend Sub AttachBand(band As GridBand)
            band.View = Me
            For Each child In band.Children
                AttachBand(child)
            Next
            LayoutChanged()
        End Sub

        Protected Friend Overrides Function GetDisplayColumns() As List(Of GridColumn)
            If Bands.Count = 0 Then Return MyBase.GetDisplayColumns()
            Dim result As New List(Of GridColumn)
            AddBandColumns(Bands, result)
            Dim visible As List(Of GridColumn) = MyBase.GetDisplayColumns()
            For Each c In visible
                Dim bc As BandedGridColumn = TryCast(c, BandedGridColumn)
                ' A visible column that belongs to no band is still shown here, after the banded
                ' columns, unlike DevExpress, where a banded view shows a column only under a
                ' visible band.
                If bc Is Nothing OrElse (bc.OwnerBand Is Nothing AndAlso Not result.Contains(c)) Then result.Add(c)
            Next
            Return result
        End Function

        Private Sub AddBandColumns(bands As IEnumerable(Of GridBand), result As List(Of GridColumn))
            For Each b In bands.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                If b.HasChildren Then
                    AddBandColumns(b.Children, result)
                Else
                    For Each c In b.Columns.Where(Function(x) x.Visible AndAlso Columns.Contains(x))
                        result.Add(c)
                    Next
                End If
            Next
        End Sub
    End Class
End Namespace
