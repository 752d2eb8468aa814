' Loads the special index table into the grid on open. Save writes the grid's table back through
' the rate reference service, then reloads so the grid shows what was stored.
Imports FendarenServiceRef

''' <summary>
''' Edits the special index definitions in a grid and saves them, as the special index screen
''' saves its own grid.
''' </summary>
Public Class FormIndexBasketDef

    Private Sub LoadGrid()
        Try
            ' Clearing the source first makes the grid rebind to the newly fetched table.
            Grid_Data.DataSource = Nothing
            Grid_Data.DataSource = FendarenServices.SDFRateRefService.GetSpecialIndexSdf()
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub FormIndexBasketDef_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Index Basket Definition"
        LoadGrid()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Commits the cell still being edited; without it the last typed value would not reach
            ' the save.
            GridView1.PostEditor()
            FendarenServices.SDFRateRefService.UpdateSpecialIndexSdf(Grid_Data.DataSource)
            MessageBox.Show(MYLanguage.Str_RecordsSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
