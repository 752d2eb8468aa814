' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Has no State, which the real event data carries.
    ''' </summary>
    Public Class RowCellStyleEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, cellValue As Object, appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub

        Public Property RowHandle As Integer
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property CellValue As Object
        Public Property Appearance As DevExpress.Utils.AppearanceObject
    End Class
End Namespace
