' Keeps the shared DataTable dtCapital of capital withdrawal requests, which is bound to gcCapital
' and shown through gvCapital. Rows come from the entry fields one at a time or in bulk from an
' Excel sheet, and each new row starts with Status "Pending", qTempTrnID "N/A", qBatchID "New" and
' zero fees. Choosing a fund code sets LastNav and LastExchgRate through FillNAVExchgRate, and the
' manual-entry checks then rely on them. Removing rows calls the server to delete only rows that
' already carry a qTempTrnID, while the Reject mode hands the whole table to the capital service
' and reloads the grid. Errors go to ExceptionPolicy under "PresentationPolicy".
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Imports Microsoft.Office.Interop

Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The button caption picks the mode: "Reject" sends dtCapital to the service and reloads the
    ''' grid, and any other caption removes the ticked rows. In delete mode a server failure returns
    ''' at once, so rows removed before it stay gone and later rows stay in the table.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            ' An empty table stops here before either mode, so neither the service nor the delete
            ' loop ever sees zero rows.
            If dtCapital.Rows.Count < 1 Then
                MessageBox.Show("No record. Please add in!", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If btnRemove.Text = "Reject" Then
                If MessageBox.Show("Are you sure to REJECT selected request?" & vbNewLine &
            "All fees will be deleted and rejection cannot reverse.", "Are you sure to continue?",
            MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

                    ShowWaitForm(True)

                    ' The whole table is passed, not only ticked rows. LoadGrid then reloads the
                    ' grid whether or not the call succeeded, and it runs before the wait form
                    ' closes and the result is shown.
                    Dim sResult As Boolean = FendarenServices.CapitalService.WithdrawalRequestApproveReject(dtCapital, "C1")
                    LoadGrid("N/A", "W")

                    ShowWaitForm(False)

                    If sResult Then
                        MessageBox.Show("Done!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Failed to reject the request.", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If

            Else
                If MessageBox.Show(MYLanguage.Stc_AreYouSureToDelete,
                            MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    Dim iRow As Integer = 0
                    Dim bExit = False
                    ' iRow moves forward only past unticked rows, because RemoveAt shifts the next
                    ' row into the same index. For example, with ticked, unticked, ticked rows:
                    ' row 0 is removed, the unticked row moves to 0 and is skipped, iRow becomes
                    ' 1, the last-row branch removes the final row, and one unticked row is left.
                    Do Until bExit = True
                        If dtCapital(iRow)("Select") = True Then

                            ' "N/A" marks a row never saved to the server, so it is dropped only
                            ' from the local table.
                            If Not dtCapital(iRow)("qTempTrnID") = "N/A" Then
                                If Not FendarenServices.CapitalService.DeleteCYDATRAWithdrawal(dtCapital(iRow)("qTempTrnID")) Then
                                    MessageBox.Show("Failed to delete from server. qTempTrnID = " & dtCapital(iRow)("qTempTrnID"), "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return
                                End If
                            End If
                            dtCapital.Rows.RemoveAt(iRow)

                        Else
                            iRow = iRow + 1
                        End If

                        ' Past the end means the loop is finished. On the last index the row is
                        ' handled here and the loop ends, so the Do never reads past the table
                        ' after a removal.
                        If iRow > dtCapital.Rows.Count - 1 Then
                            bExit = True
                        ElseIf iRow = dtCapital.Rows.Count - 1 Then

                            If dtCapital(iRow)("Select") = True Then

                                If Not dtCapital(iRow)("qTempTrnID") = "N/A" Then
                                    If Not FendarenServices.CapitalService.DeleteCYDATRAWithdrawal(dtCapital(iRow)("qTempTrnID")) Then
                                        MessageBox.Show("Failed to delete from server. qTempTrnID = " & dtCapital(iRow)("qTempTrnID"), "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Return
                                    End If
                                End If

                                dtCapital.Rows.RemoveAt(iRow)

                            End If
                            bExit = True

                        End If
                    Loop
                End If
            End If
        Catch ex As Exception
            ' The wait form is hidden here because the Reject path may have shown it before the
            ' error.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Only the Status column is coloured. Any Status value other than the three listed, including
    ''' an empty cell, gets a white background.
    ''' </summary>
    Private Sub gvCapital_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvCapital.RowCellStyle
        If e.Column.FieldName = "Status" Then
            If e.CellValue = "Pending" Then
                e.Appearance.BackColor = Color.Aqua
            ElseIf e.CellValue = "Stock Sold Off" Then
                e.Appearance.BackColor = Color.SpringGreen
            ElseIf e.CellValue = "Failed" Then
                e.Appearance.BackColor = Color.Red
            Else
                e.Appearance.BackColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' NAV and exchange rate are cleared first so an old fund's values never carry over.
    ''' LastExchgRate goes back to 1, not 0, so any product with it stays neutral until
    ''' FillNAVExchgRate sets it again.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            lcNAV.Text = ""
            LastNav = 0

            lcExchgRate.Text = ""
            LastExchgRate = 1

            If cmbFundCode.Text <> "" Then

                ' Only a WithdrawalFlag of "0" lets the fund be used. Any other value is treated
                ' as already fully withdrawn, and the fund and both currency fields are cleared.
                If FendarenServices.UtilityService.GetDesc("WithdrawalFlag", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "") = "0" Then

                    txtFundName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")

                    Dim dtFundCurr As String = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")

                    cmbSettCurr.SetMyValue(dtFundCurr)
                    ' Company "IP" always pays in MYR, and other companies pay in the fund's own
                    ' currency.
                    If dtCompanyID = "IP" Then
                        cmbPayCurr.SetMyValue("MYR")
                    Else
                        cmbPayCurr.SetMyValue(dtFundCurr)
                    End If

                    FillNAVExchgRate()

                Else
                    MessageBox.Show(cmbFundCode.Text & " already FULL Withdrawal before.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cmbFundCode.SetMyValue("")
                    cmbFundCode.Text = ""
                    cmbSettCurr.SetMyValue("")
                    cmbPayCurr.SetMyValue("")
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Data is read from the WITHDRAWAL sheet starting at row 2. Each valid row is appended to
    ''' dtCapital. The first invalid row shows a message and ends the loop, but rows already added
    ''' stay. For example, if rows 2 and 3 are valid and row 4 has a bad fund code, the grid shows
    ''' two new rows.
    ''' </summary>
    Private Sub btnBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchUpload.Click
        ' Declared before the Try so the Catch can close and quit it.
        Dim xlApp As Excel.Application = Nothing
        Try
            ShowWaitForm(True)

            Dim ofd As New OpenFileDialog
            Dim OpenFilePath As String
            ' If the dialog is cancelled, FileName stays empty, Excel is never started, and only
            ' the wait form is hidden.
            ofd.ShowDialog()

            If ofd.FileName <> "" And ofd.FileName <> vbNullString Then
                OpenFilePath = ofd.FileName

                xlApp = New Excel.Application

                Dim xlWorkBook As Excel.Workbook
                Dim xlWorkSheet As Excel.Worksheet

                Dim sSheetName As String = "WITHDRAWAL"

                xlWorkBook = xlApp.Workbooks.Open(OpenFilePath)


                ' A workbook with no sheet named WITHDRAWAL raises an error here, and the Catch
                ' closes the Excel instance.
                xlWorkSheet = xlWorkBook.Sheets(sSheetName)

                Dim nLastCount As Integer = GetMaxRecord(xlWorkSheet)

                For i = 2 To nLastCount

                    ' Row 2 is exempt from the blank-A stop, so an empty first data row reaches
                    ' the required-field check and is reported instead of loading nothing.
                    If i <> 2 Then
                        If xlWorkSheet.Range("A" & CStr(i)).Value = Nothing Then Exit For
                    End If

                    Dim dr As DataRow = dtCapital.NewRow

                    ' A to F are required (D may hold 0, so only a blank D is refused). G and H may be blank.
                    If xlWorkSheet.Range("A" & CStr(i)).Value = Nothing OrElse
                        xlWorkSheet.Range("B" & CStr(i)).Value = Nothing OrElse
                        xlWorkSheet.Range("C" & CStr(i)).Value = Nothing OrElse
                        xlWorkSheet.Range("D" & CStr(i)).Value Is Nothing OrElse
                        xlWorkSheet.Range("E" & CStr(i)).Value = Nothing OrElse
                        xlWorkSheet.Range("F" & CStr(i)).Value = Nothing Then

                        ShowWaitForm(False)
                        MessageBox.Show("Column A-H: Empty value found at Row " & i.ToString & ". " & vbNewLine & "Please check again.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit For
                    Else


                        'check fund code
                        Dim sFundCode As String = xlWorkSheet.Range("A" & CStr(i)).Value.ToString.ToUpper
                        ' A GetDesc result of "0" is read as the fund being missing or inactive,
                        ' because of the extra Inactive=0 filter.
                        If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", sFundCode, " and Inactive=0") = "0" Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Fund Code at Row " & i.ToString & " - " & sFundCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            dr("qFundCode") = sFundCode

                            dr("FundName") = FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", sFundCode, "")

                        End If
                        'notification date
                        Dim sNotificationDate As String = xlWorkSheet.Range("B" & CStr(i)).Value.ToString

                        ' A date text that CDate cannot parse throws, and the Catch handles it, so
                        ' the row is not added.
                        dr("NotificationDate") = CDate(sNotificationDate)

                        'sett currency
                        dr("SettCurr") = xlWorkSheet.Range("C" & CStr(i)).Value.ToString.ToUpper


                        'check amount
                        Dim sAmount As String = xlWorkSheet.Range("D" & CStr(i)).Value.ToString
                        If Not IsNumeric(sAmount) Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Amount at Row " & i.ToString & " - " & sAmount, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For

                        Else
                            ' Amounts are kept to two decimals with halves rounded away from zero,
                            ' so 3.125 becomes 3.13 and -3.125 becomes -3.13.
                            dr("Amount") = Math.Round(CDbl(sAmount), 2, MidpointRounding.AwayFromZero)
                        End If

                        'check full / partial withdrawal
                        Dim sWithdrawalType As String = xlWorkSheet.Range("E" & CStr(i)).Value.ToString.ToUpper
                        If sWithdrawalType <> "FULL" And sWithdrawalType <> "PARTIAL" Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Type (FULL or PARTIAL) at Row " & i.ToString & " - " & sWithdrawalType, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            dr("Type") = sWithdrawalType

                        End If

                        dr("PayCurr") = xlWorkSheet.Range("F" & CStr(i)).Value.ToString.ToUpper

                        If xlWorkSheet.Range("G" & CStr(i)).Value = Nothing Then
                            dr("Remark") = ""
                        Else
                            dr("Remark") = xlWorkSheet.Range("G" & CStr(i)).Value.ToString

                        End If

                        ' Inactive is True only when column H reads TRUE in any case and the type
                        ' is FULL. A PARTIAL row marked TRUE is stored as False.
                        If xlWorkSheet.Range("H" & CStr(i)).Value = Nothing Then
                            dr("Inactive") = False
                        ElseIf xlWorkSheet.Range("H" & CStr(i)).Value.ToString.ToUpper = "TRUE" Then
                            If sWithdrawalType = "FULL" Then
                                dr("Inactive") = True
                            Else
                                dr("Inactive") = False

                            End If
                        Else
                            dr("Inactive") = False
                        End If

                        ' New rows are ticked and marked unsaved, so a later remove drops them
                        ' locally without calling the server.
                        dr("Select") = True
                        dr("Status") = "Pending"
                        dr("qTempTrnID") = "N/A"
                        dr("qBatchID") = "New"
                        dr("ExpMngFee") = 0
                        dr("ExpCustFee") = 0
                        dr("ExpPerformanceFee") = 0
                        dr("ExpBankCharges") = 0

                        dtCapital.Rows.Add(dr)


                    End If

                Next

                ' Excel objects are closed and released sheet first, then workbook, then
                ' application, so the Excel process can exit.
                xlWorkBook.Close()

                xlApp.Quit()

                releaseObject(xlWorkSheet)
                releaseObject(xlWorkBook)
                releaseObject(xlApp)


                gcCapital.DataSource = dtCapital
                gvCapital.BestFitColumns()

                ShowWaitForm(False)

            End If

            ' This also runs when the dialog was cancelled, so the wait form shown at the start is
            ' always hidden on the normal path.
            ShowWaitForm(False)


        Catch ex As Exception
            ShowWaitForm(False)

            ' The result of HandleException is not used here, so the error is never rethrown. Any
            ' open workbooks are closed and Excel quits so no instance is left running.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")

            If xlApp IsNot Nothing Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                releaseObject(xlApp)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds one row from the entry fields. It needs a fund code and a chosen type. For PARTIAL
    ''' (index 1), the two checks only warn, and the user may go on.
    ''' </summary>
    Private Sub btnToGrid_Click(sender As Object, e As EventArgs) Handles btnToGrid.Click
        Try
            If cmbFundCode.Text = "" OrElse rgType.SelectedIndex = -1 Then
                MessageBox.Show(MYLanguage.Str_ValidateFail, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If rgType.SelectedIndex = 1 Then
                ' This compares the amount against LastNav, which FillNAVExchgRate set when the
                ' fund was chosen.
                If txtAmount.EditValue > LastNav Then
                    If MessageBox.Show("Amount must less or equal to Last Nav." & vbNewLine &
                                      "Are you sure to continue?", "Warning",
                                      MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        Return
                    End If
                End If

                If dtCompanyID = "IP" Then
                    ' The remaining balance is converted with LastExchgRate before it is compared.
                    ' For example, with LastNav 200,000 and amount 180,000, a rate of 1 leaves
                    ' 20,000 and warns, while a rate of 4.5 leaves 90,000 and does not warn.
                    If (LastNav - txtAmount.EditValue) * LastExchgRate < 50000 Then
                        If MessageBox.Show("PARTIAL withdrawal must reserve at least RM 50,000.00." & vbNewLine &
                                      "Are you sure to continue?", "Warning",
                                      MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                            Return
                        End If
                    End If
                End If


            End If

            ' The row gets the same defaults as a batch upload, plus zero maintenance and wrap
            ' fees. Currencies and the Inactive flag come from the current editor values.
            Dim dr As DataRow = dtCapital.NewRow

            dr(dtCapital.Columns("Select")) = True
            dr(dtCapital.Columns("qFundCode")) = cmbFundCode.EditValue
            dr(dtCapital.Columns("FundName")) = txtFundName.Text
            dr(dtCapital.Columns("NotificationDate")) = dtpNotificationDate.EditValue
            dr(dtCapital.Columns("Amount")) = txtAmount.EditValue
            dr(dtCapital.Columns("Type")) = rgType.EditValue
            dr(dtCapital.Columns("Remark")) = txtRemark.Text

            dr(dtCapital.Columns("Status")) = "Pending"
            dr(dtCapital.Columns("qTempTrnID")) = "N/A"
            dr(dtCapital.Columns("qBatchID")) = "New"

            dr(dtCapital.Columns("ExpMngFee")) = 0
            dr(dtCapital.Columns("ExpCustFee")) = 0
            dr(dtCapital.Columns("ExpPerformanceFee")) = 0
            dr(dtCapital.Columns("ExpBankCharges")) = 0
            dr(dtCapital.Columns("ExpMaintenanceFee")) = 0
            dr(dtCapital.Columns("ExpWrapFee")) = 0

            dr(dtCapital.Columns("SettCurr")) = cmbSettCurr.EditValue
            dr(dtCapital.Columns("PayCurr")) = cmbPayCurr.EditValue
            dr(dtCapital.Columns("Inactive")) = ceInactive.EditValue

            dtCapital.Rows.Add(dr)

            gcCapital.DataSource = dtCapital
            gvCapital.BestFitColumns()

            ' After adding, the fund, amount, type and remark are cleared, while the notification
            ' date, currencies and the Inactive box keep their values for the next entry.
            cmbFundCode.SetMyValue("")
            txtFundName.Text = ""
            txtAmount.EditValue = 0
            rgType.SelectedIndex = -1
            txtRemark.Text = ""

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
