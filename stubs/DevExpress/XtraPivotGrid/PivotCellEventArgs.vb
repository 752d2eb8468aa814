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
            ' A column field's value is read at the cell's column, a row field's at its row.
            Return m_Pivot.GetFieldValue(field, If(field IsNot Nothing AndAlso field.Area = PivotArea.ColumnArea, ColumnIndex, RowIndex))
        End Function
    End Class
End Namespace
