' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.Events.CellValueChangedEventArgs.
Namespace DevExpress.XtraVerticalGrid.Events
    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(row As DevExpress.XtraVerticalGrid.Rows.BaseRow, recordIndex As Integer, value As Object)
            Me.Row = row
            Me.RecordIndex = recordIndex
            Me.Value = value
        End Sub

        Public ReadOnly Property Row As DevExpress.XtraVerticalGrid.Rows.BaseRow
        Public ReadOnly Property RecordIndex As Integer
        Public ReadOnly Property Value As Object
    End Class
End Namespace
