' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotCellEventArgs.
Namespace DevExpress.XtraPivotGrid
    Public Class PivotCellEventArgs
        Inherits EventArgs

        Private ReadOnly m_Pivot As PivotGridControl

        Public Sub New(pivot As PivotGridControl, columnIndex As Integer, rowIndex As Integer, value As Object)
            m_Pivot = pivot
            Me.ColumnIndex = columnIndex
            Me.RowIndex = rowIndex
            Me.Value = value
        End Sub

        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property Value As Object

        Public Function GetFieldValue(field As PivotGridField) As Object
            Return m_Pivot.GetFieldValue(field, RowIndex)
        End Function
    End Class
End Namespace
