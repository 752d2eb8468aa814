''' <summary>
''' Shows a caller-supplied DataTable in a grid; SetDataTable must run before the form loads,
''' because Load binds whatever table is stored at that moment.
''' </summary>
Public Class FormBreachDetails_Batch

    Dim m_DT As DataTable

    Public Sub SetDataTable(ByVal v_DataTable As DataTable)
        Try
            m_DT = v_DataTable
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormBreachDetails_Batch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            dgvLimitDetails.DataSource = m_DT
            ' Column widths are fitted after binding, so they match the loaded rows; the cast
            ' fails unless the focused view is a GridView.
            DirectCast(dgvLimitDetails.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
