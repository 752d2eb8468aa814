' Imports bond ratings for a chosen business date through a remote portfolio service and reports
' the outcome in a message box. When the import fails, the form asks the same service for the
' ratings still missing on that date and shows them in a grid, which the export button can write
' to an Excel file. Each handler passes exceptions to the "PresentationPolicy" exception policy.
Imports FendarenServiceRef

Public Class FormBPAMBondRating
    Private Sub BtnUpdBondRtg_Click(sender As Object, e As EventArgs) Handles BtnUpdBondRtg.Click
        Dim CheckResult As String, FilePathResult As String
        Try
            ' Validate business date selection
            If DtBizDate.EditValue Is Nothing OrElse DtBizDate.Text.Trim = "" Then
                MessageBox.Show("Please select a Business Date before updating.", "Missing Business Date", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' CheckResult becomes the message text whether the import succeeds or fails;
            ' FilePathResult is not read afterwards.
            If FendarenServices.RadarPortFolioService.ImportTmpBPAMERS_Staging(DtBizDate.DateTime, CheckResult, FilePathResult) = True Then
                MessageBox.Show(CheckResult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(CheckResult, MYLanguage.str_FailImport, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim dtMissing As DataTable = FendarenServices.RadarPortFolioService.GetMissingBPAMRatings(DtBizDate.DateTime)
                If dtMissing IsNot Nothing AndAlso dtMissing.Rows.Count > 0 Then
                    dgvMissingRatings.DataSource = dtMissing
                    GridView1.OptionsView.ShowGroupPanel = False
                    lblMissingRtg.Visible = True
                    ' PopulateColumns rebuilds the columns from the returned table, so the caption
                    ' lines below need columns named RatingAgency and Rating to exist.
                    GridView1.PopulateColumns()
                    GridView1.Columns("RatingAgency").Caption = "Rating Agency"
                    GridView1.Columns("Rating").Caption = "Rating"
                Else
                    ' Clearing the grid keeps rows from an earlier date from being shown or
                    ' exported.
                    dgvMissingRatings.DataSource = Nothing
                End If
            End If

        Catch ex As Exception
            ' The policy's return value decides whether to rethrow; a bare Throw keeps the
            ' original stack trace.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnPathSetting_Click(sender As Object, e As EventArgs) Handles BtnPathSetting.Click
        Try
            ' Using disposes the settings dialog once it closes, and its dialog result is ignored.
            Using PathSetting As New FormBPAMBndRatingSetting
                PathSetting.ShowDialog()
            End Using
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnExcelDownload_Click(sender As Object, e As EventArgs) Handles BtnExcelDownload.Click
        Try
            Dim sfd As New SaveFileDialog()
            sfd.Filter = "Excel file|*.xls"
            sfd.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If sfd.FileName <> "" Then
                Me.dgvMissingRatings.ExportToXls(sfd.FileName)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
End Class
