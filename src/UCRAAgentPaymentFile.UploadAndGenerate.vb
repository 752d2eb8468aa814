' Drives the agent payment batching screen: it loads grids through LoadGrid, checks the selected
' rows of dtPaymentUpload before sending them to the service as one batch, colours the grid cells
' that lack bank or ID data, and writes bank payment files from dtPaymentFile. These handlers
' share the form-level tables dtPaymentUpload, dtPaymentFile and dtPaymentFileUTF. File generation
' reads dtPaymentFile, so it depends on a batch having been loaded first. After the file is
' written, values from the UTF table are copied back into dtPaymentFile, and the result is saved
' through UpdateSettlementPayment.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenCommonLib.Common
Imports DevExpress.XtraGrid.Columns

Partial Public Class UCRAAgentPaymentFile
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Mode 1 with an empty batch ID loads the list that has not been batched yet. A successful
    ''' batch upload makes the same call to refresh that list.
    ''' </summary>
    Private Sub btnEnquiry_Click(sender As Object, e As EventArgs) Handles btnEnquiry.Click
        LoadGrid(1, "")
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        ' Mode 2 loads one existing batch. A blank combo is rejected before any service call.
        If Not cmbBatchID.Text = "" Then
            LoadGrid(2, cmbBatchID.Text)
        Else
            MessageBox.Show("Please select Batch ID.")
        End If
    End Sub

    Private Sub btnReload_Click(sender As Object, e As EventArgs) Handles btnReload.Click
        If Not cmbBatchSettle.Text = "" Then
            LoadGrid(2, cmbBatchSettle.Text)
            ' The grid is bound only after LoadGrid, so it shows whatever dtPaymentFile holds for
            ' the reloaded batch.
            gcSettlement.DataSource = dtPaymentFile
            gvSettlement.BestFitColumns()
        Else
            MessageBox.Show("Please select Batch ID.")
        End If
    End Sub

    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Dim hasSelectedRows As Boolean = False
        ' A first pass only looks for any selected row, so an empty selection stops before the
        ' slower checks and the service calls.
        For i = 0 To dtPaymentUpload.Rows.Count - 1
            If dtPaymentUpload(i)("Select") = True Then
                hasSelectedRows = True
                Exit For
            End If
        Next

        If Not hasSelectedRows Then
            MessageBox.Show("Cannot batch. No rows are selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim qIDMsg As Boolean = False
        Dim qBankAccMsg As Boolean = False

        For i = 0 To dtPaymentUpload.Rows.Count - 1
            If dtPaymentUpload(i)("Select") = True Then
                ' An "N/A" in either bank field is a hard stop for the whole batch. Only the first
                ' selected row at fault is reported.
                If dtPaymentUpload(i)("qBankAcc") = "N/A" OrElse dtPaymentUpload(i)("BankAccName") = "N/A" Then
                    MessageBox.Show("Bank Account (" & dtPaymentUpload(i)("StockName") & ") haven't set up." & vbCrLf & "Please set up in Stock Security Wizard and Bank Account SDF before batching.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            If dtPaymentUpload(i)("Select") = True Then
                If dtPaymentUpload(i)("qID") = "N/A" Then
                    MessageBox.Show("Benefiaciary ID (" & dtPaymentUpload(i)("StockName") & ") haven't set up." & vbCrLf & "Please set up in Counter Party Wizard (Trade Account) before batching.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            ' In mode index 0 a blank qID or qBankAcc is only a warning. The flags make each
            ' question appear at most once per click, so answering Yes once also accepts every
            ' later blank row.
            If rgMode.SelectedIndex = 0 Then
                If dtPaymentUpload(i)("Select") = True AndAlso dtPaymentUpload(i)("qID").ToString().Trim() = "" AndAlso Not qIDMsg Then
                    Dim result As DialogResult = MessageBox.Show("Invalid agent ID. Do you want to continue?", "Information", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    qIDMsg = True
                    If result = DialogResult.No Then
                        Exit Sub
                    End If
                End If

                If dtPaymentUpload(i)("Select") = True AndAlso dtPaymentUpload(i)("qBankAcc").ToString().Trim() = "" AndAlso Not qBankAccMsg Then
                    Dim result As DialogResult = MessageBox.Show("Invalid agent qBankAcc. Do you want to continue?", "Information", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    qBankAccMsg = True
                    If result = DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If
        Next

        ' Returns the highest numeric qBatchID and skips "N/A". Casting to float sorts
        ' numerically, so with batches "9" and "10" it returns 10 and auto-assign proposes 11.
        Dim newBatchID As String = FendarenServices.UtilityService.GetDesc("TOP 1 TRY_CAST(qBatchID AS float)", "BoAAAPaymentSettlementTrn", "ISNUMERIC(qBatchID)", "1", " and qBatchID <> 'N/A' order by TRY_CAST(qBatchID AS float) desc")
        ' When auto-assign is unchecked, the text the user typed in teBatchID is used unchanged.
        If ceAutoAssign.Checked Then teBatchID.Text = (CInt(newBatchID) + 1).ToString()

        If MessageBox.Show("Are you sure to batch " + teBatchID.Text + "?", MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ShowWaitForm(True)
            ' The whole table is sent, unselected rows included, each with its Select value. A
            ' False return ends the batch with nothing else changed on the form.
            If Not FendarenServices.SDFCPService.UploadAgentPaymentFileBatch(teBatchID.Text, dtPaymentUpload) Then
                ShowWaitForm(False)
                MessageBox.Show("Batch " + teBatchID.Text + " failed.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ShowWaitForm(False)
            MessageBox.Show("Batch " + teBatchID.Text + " done!", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ' After success the list is reloaded and the ID box is locked back to auto-assign. The
            ' next ID is then queried again, so it takes in the batch just saved, e.g. 11 saved
            ' leads to 12.
            LoadGrid(1, "")
            ceAutoAssign.Checked = True
            teBatchID.Enabled = False

            newBatchID = FendarenServices.UtilityService.GetDesc("TOP 1 TRY_CAST(qBatchID AS float)", "BoAAAPaymentSettlementTrn", "ISNUMERIC(qBatchID)", "1", " and qBatchID <> 'N/A' order by TRY_CAST(qBatchID AS float) desc")
            teBatchID.Text = (CInt(newBatchID) + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' The colouring follows the batch checks. qBankAcc is red for "N/A" or blank, and a null value
    ''' counts as blank through ?. and If. BankAccName is red only for "N/A", and qID only for an
    ''' empty value.
    ''' </summary>
    Private Sub gvPaymentUpload_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gvPaymentUpload.CustomDrawCell
        Try
            If e.Column.FieldName = "qBankAcc" Then
                Dim bankAccountValue As String = If(gvPaymentUpload.GetRowCellValue(e.RowHandle, "qBankAcc")?.ToString().Trim(), "")
                If bankAccountValue = "N/A" OrElse bankAccountValue = "" Then
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

            If e.Column.FieldName = "BankAccName" Then
                If gvPaymentUpload.GetRowCellValue(e.RowHandle, "BankAccName") = "N/A" Then
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    e.Appearance.ForeColor = Color.Black
                End If
            End If

            If e.Column.FieldName = "qID" Then
                If gvPaymentUpload.GetRowCellValue(e.RowHandle, "qID") = "" Then
                    e.Appearance.BackColor = Color.OrangeRed
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or absorbed after
            ' handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            ' The code only does anything for the MAYBANKCUSTODIAN format with at least one loaded
            ' row. Any other case falls through to the final ShowWaitForm(False).
            If cmbBankFormat.EditValue = "MAYBANKCUSTODIAN" AndAlso dtPaymentFile.Rows.Count > 0 Then
                Dim custom_path As String = Nothing
                Dim fdg As New FolderBrowserDialog

                fdg.Description = "Choose a folder to save the files"
                If fdg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    custom_path = fdg.SelectedPath
                    ShowWaitForm(True)

                    Dim dtFile As New DataTable()
                    ' The first row's qTrnCode decides the source table for the whole file. UP or
                    ' UN switches to the UTF table.
                    If dtPaymentFile(0)("qTrnCode") = "UP" OrElse dtPaymentFile(0)("qTrnCode") = "UN" Then
                        dtFile = dtPaymentFileUTF
                    Else
                        dtFile = dtPaymentFile
                    End If

                    ' This makes sure the folder ends with a backslash, so the print routines can
                    ' add the file name directly. "D:\Out" becomes "D:\Out\", and a root such as
                    ' "C:\" stays as it is.
                    If Not custom_path.Substring(custom_path.Length - 1, 1) = "\" Then
                        custom_path += "\"
                    End If

                    Dim fileName As String = ""
                    ' Only the first row's ReferenceNo picks the name prefix. For example,
                    ' "INV001" gives "AGENTPAYMENT" followed by the eight-digit yyyyMMdd date.
                    If dtFile(0)("ReferenceNo").ToString().StartsWith("INV") Then
                        fileName = "AGENTPAYMENT"
                    ElseIf dtFile(0)("ReferenceNo").ToString().StartsWith("SEC") Then
                        fileName = "WITHDRAWALPAYMENT"
                    ElseIf dtFile(0)("ReferenceNo").ToString().StartsWith("OD") Then
                        fileName = "FUNDHOUSEPAYMENT"
                    Else
                        fileName = "PAYMENT"
                    End If

                    fileName += Now.ToString("yyyyMMdd")

                    ' The checkbox chooses the IT layout through printITIG over the CN layout
                    ' through printCN. A False return ends the handler before anything is written
                    ' back to the server.
                    If ceChangePayMethod.Checked Then
                        If Not printITIG(dtFile, custom_path, "IT", fileName) Then
                            ShowWaitForm(False)
                            Exit Sub
                        End If
                    Else
                        If Not printCN(dtFile, custom_path, "CN", fileName) Then
                            ShowWaitForm(False)
                            Exit Sub
                        End If
                    End If

                    If dtPaymentFile(0)("qTrnCode") = "UP" OrElse dtPaymentFile(0)("qTrnCode") = "UN" Then
                        ' Every UTF row is matched against every payment row on CP code, currency
                        ' and beneficiary account. If several UTF rows match the same payment row,
                        ' the last one's BICCode, ReferenceNo and PaymentNo win.
                        For j = 0 To Int32.Parse(dtPaymentFileUTF.Rows.Count - 1)
                            For i = 0 To Int32.Parse(dtPaymentFile.Rows.Count - 1)
                                If dtPaymentFileUTF(j)("qCPCode") = dtPaymentFile(i)("qCPCode") AndAlso dtPaymentFileUTF(j)("qCurrencyCode") = dtPaymentFile(i)("qCurrencyCode") AndAlso dtPaymentFileUTF(j)("BeneficiaryBankAcc") = dtPaymentFile(i)("BeneficiaryBankAcc") Then
                                    dtPaymentFile(i)("BICCode") = dtPaymentFileUTF(j)("BICCode")
                                    dtPaymentFile(i)("ReferenceNo") = dtPaymentFileUTF(j)("ReferenceNo")
                                    dtPaymentFile(i)("PaymentNo") = dtPaymentFileUTF(j)("PaymentNo")
                                End If
                            Next
                        Next
                    End If
                    ' dtPaymentFile is saved, not dtFile, so for UP/UN batches the values copied
                    ' in from the UTF table are what get persisted.
                    FendarenServices.SDFCPService.UpdateSettlementPayment(dtPaymentFile)
                    ShowWaitForm(False)
                    MessageBox.Show("Your File is successfully saved " + custom_path)
                End If
            End If
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
        ' This runs on every exit that reaches the end, including a cancelled folder dialog, so
        ' the wait form is always closed.
        ShowWaitForm(False)
    End Sub

End Class
