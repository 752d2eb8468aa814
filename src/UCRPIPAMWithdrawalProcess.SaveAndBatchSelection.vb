' Drives the withdrawal screen's save button, the select-all checkbox, three batch combos and the
' edit/update button, all working on the shared dtCapital table bound to gcCapital. The save
' button's caption picks its mode: "Save" screens pending rows for fund conflicts and then
' uploads, "Approve" sends the table for approval, and any other caption confirms the rows under a
' batch ID. Each combo passes its batch text to a loader and then shows or hides grid columns.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Windows.Forms

Imports FendarenServiceRef
Imports FendarenMultilingual
Imports FendarenControls
Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The three branches key on the exact caption text, so the caption must be set elsewhere to
    ''' "Save", "Approve" or a confirm label before this runs.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If btnSave.Text = "Save" Then
                Dim CountCancel As Integer = 0

                ' Only Pending rows are checked. A nonzero GetDesc result means the fund already
                ' has a request whose status is not T, C or C1, so that row is cancelled.
                For i = 0 To dtCapital.Rows.Count - 1
                    If dtCapital(i)("Status") = "Pending" Then
                        If FendarenServices.UtilityService.GetDesc("qFundCode", "TmpCYDATRAWithdrawalProcess", _
                                             "qFundCode", dtCapital(i)("qFundCode"), _
                                             " and Status not in ('T','C','C1')") <> "0" Then
                            dtCapital(i)("Status") = "Cancelled (Existing processing request)"
                            CountCancel += 1
                        End If

                        ' The scan runs forward only and runs even when row i was just cancelled,
                        ' so the first Pending row of a fund wins. With rows F1, F1, F2 all
                        ' Pending and no existing requests, the second F1 becomes "Cancelled (Same
                        ' fund)" and CountCancel ends at 1.
                        For ii = i + 1 To dtCapital.Rows.Count - 1
                            If dtCapital(ii)("Status") = "Pending" Then
                                If dtCapital(i)("qFundCode") = dtCapital(ii)("qFundCode") Then
                                    dtCapital(ii)("Status") = "Cancelled (Same fund)"
                                    CountCancel += 1
                                End If
                            End If
                        Next
                    End If
                Next

                ' The warning appears only for a partial cancel. The comparison is against the
                ' total row count, which includes rows that were not Pending to begin with.
                If CountCancel > 0 And (CountCancel <> dtCapital.Rows.Count) Then
                    MessageBox.Show("System cancelled " + CountCancel.ToString() + " requests." + vbCrLf _
                                    + "User may continue to upload the others.", "Warning", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                If CountCancel = dtCapital.Rows.Count Then
                    MessageBox.Show("All cancelled. No record available", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If MessageBox.Show(MYLanguage.Str_AreYouSureToUploadAll, MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

                    ' Count is read after the upload and reported whether or not the upload
                    ' succeeded.
                    Dim Count As Integer = 0
                    ShowWaitForm(True)
                    If Not FendarenServices.CapitalService.UploadCYDATRAWithdrawal(dtCapital, Count) Then
                        MessageBox.Show(Count.ToString + " records uploaded. But others failed.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' Rebinding shows the statuses changed by the screening above.
                    gcCapital.DataSource = dtCapital
                    ShowWaitForm(False)

                    ' This message also follows the partial-failure error, so the user sees both.
                    MessageBox.Show(Count.ToString + " " + MYLanguage.Str_RecordSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            ElseIf btnSave.Text = "Approve" Then
                If MessageBox.Show("Are you sure to APPROVE selected request?", "Are you sure to continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                    ShowWaitForm(True)
                    ' LoadGrid runs whatever the result, so the grid is refreshed before the
                    ' outcome message.
                    Dim sResult As Boolean = FendarenServices.CapitalService.WithdrawalRequestApproveReject(dtCapital, "P")
                    LoadGrid("N/A", "W")
                    ShowWaitForm(False)
                    If sResult Then
                        MessageBox.Show("Done!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Failed to approve the request.", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                ' With no batch chosen, the new ID is one more than the highest numeric qBatchID,
                ' skipping 'N/A'. For example, a highest ID of 12 gives 13.
                Dim bid As Integer = 0
                If cmbBatch.Text = "" Then
                    bid = CInt(FendarenServices.UtilityService.GetDesc("TOP 1 TRY_CAST(qBatchID AS float)", "TmpCYDATRAWithdrawalProcess", _
                                           "ISNUMERIC(qBatchID)", "1", _
                                           " and qBatchID <> 'N/A' order by TRY_CAST(qBatchID AS float) desc")) + 1
                Else
                    ' The combo text is converted to Integer implicitly, so non-numeric text
                    ' throws and ends in the Catch block.
                    bid = cmbBatch.Text
                End If
                FendarenServices.CapitalService.CYDATRAWithdrawalBatchConfirmation(dtCapital, bid.ToString())
                MessageBox.Show("Batch " + bid.ToString + " confirmed.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadEditBatchGrid(bid.ToString)
            End If
        Catch ex As Exception
            ' The wait form is closed here because the exception may have been raised while it was
            ' shown.
            ShowWaitForm(False)
            ' The exception is rethrown only when the policy handler returns True.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the Select column of every row to the checkbox state. An empty table is left unchanged.
    ''' </summary>
    Private Sub ceSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectAll.CheckedChanged
        If dtCapital.Rows.Count > 0 Then
            If Not ceSelectAll.Checked Then
                For ival = 0 To dtCapital.Rows.Count - 1
                    dtCapital(ival)("Select") = False
                Next
            Else
                For ival = 0 To dtCapital.Rows.Count - 1
                    dtCapital(ival)("Select") = True
                Next
            End If
        End If
    End Sub


    Private Sub cmbBatch_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBatch.EditValueChanged
        If cmbBatch.Text <> "" Then
            LoadEditBatchGrid(cmbBatch.Text)
            gvProcessDate.Visible = True
            ' Index 4 places the process date column fifth among the visible columns.
            gvProcessDate.VisibleIndex = 4
        End If
    End Sub

    Private Sub cmbEnquiryBatch_EditValueChanged(sender As Object, e As EventArgs) Handles cmbEnquiryBatch.EditValueChanged
        If cmbEnquiryBatch.Text <> "" Then
            LoadGridProcess(cmbEnquiryBatch.Text)

            gvSelect.Visible = False
            gvProcessDate.Visible = True
            gvProcessDate.VisibleIndex = 4
            gvPayCurr.Visible = True

            ' Save stays disabled after an enquiry batch is loaded.
            btnSave.Enabled = False
        End If
    End Sub

    Private Sub cmbPrintBatch_EditValueChanged(sender As Object, e As EventArgs) Handles cmbPrintBatch.EditValueChanged
        If cmbPrintBatch.Text <> "" Then
            ' The print view loads the batch with mode "T" and shows the cheque number and date
            ' columns.
            LoadGrid(cmbPrintBatch.Text, "T")
            gvSelect.Visible = False
            gvProcessDate.Visible = True
            gvProcessDate.VisibleIndex = 4
            gvChequeNo.Visible = True
            gvChequeDate.Visible = True
        End If
    End Sub

    Private Sub btnEditUpdate_Click(sender As Object, e As EventArgs) Handles btnEditUpdate.Click
        If cmbPrintBatch.Text <> "" Then
            Dim frm As New FormCYDATRAWithdrawalProcess(cmbPrintBatch.Text, 4, "")
            Me.Cursor = Cursors.WaitCursor
            frm.ShowDialog()
            frm.Dispose()
            Me.Cursor = Cursors.Default
            ' Clearing the combo does not trigger a reload, because its change handler ignores
            ' empty text. The grid is then unbound until another batch is picked.
            cmbPrintBatch.SetMyValue("")
            gcCapital.DataSource = Nothing
            gvSelect.Visible = False
            gvProcessDate.Visible = True
            gvProcessDate.VisibleIndex = 4
        Else
            MessageBox.Show("Please select Batch ID before edit/update.", "Stop", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
