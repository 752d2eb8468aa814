' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    ''' <summary>
    ''' Settable here, with a parameterless constructor; the library's RowHandle, Column and Value
    ''' are read-only.
    ''' </summary>
    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public Property RowHandle As Integer
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Value As Object
    End Class
End Namespace
