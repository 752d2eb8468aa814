' Fills three batch look-up combos with distinct batch IDs from the withdrawal process table,
' switches the shared Save/Remove buttons and grid columns when the tab page changes, and rebuilds
' the capital grid from the capital service. For each combo, pressing its drop-down button or
' typing an unknown value calls its loader with the editor text; the loader queries, rebinds and
' opens the list. Tab changes and the notification buttons call Initialize and LoadGrid, set
' button captions and show or hide date, batch and cheque columns. LoadGrid copies service rows
' into the shared dtCapital table, translates status codes into text and, for full settlements,
' recomputes the amount from account balances.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports FendarenCommonLib.ExceptionHandlerBlock.CommonPolicy
Imports ObreRo.MainMdl

Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Function"
    ''' <summary>
    ''' Counts the non-empty cells in column B, header included, through a separate Excel
    ''' Application instance that exists only to reach WorksheetFunction. Finally quits and releases
    ''' that instance whether or not the count succeeded. If the policy absorbs an exception, the
    ''' function returns the Integer default of 0.
    ''' </summary>
    Private Function GetMaxRecord(v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet) As Integer
        Dim v_ObjApp As New Microsoft.Office.Interop.Excel.Application

        Try
            Return v_ObjApp.WorksheetFunction.CountA(v_ObjSheet.Range("B:B"))
        Catch ex As Exception
            ' The exception is rethrown only when the policy call returns True; otherwise it is
            ' absorbed and the caller gets 0.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            v_ObjApp.Quit()
            releaseObject(v_ObjApp)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Lists batches whose rows have Status 'S' and skips the 'N/A' placeholder, which is the batch
    ''' ID LoadGrid callers pass for rows not yet in a batch. Non-empty search text narrows the list
    ''' to IDs containing it.
    ''' </summary>
    Private Sub LoadcmbcmbBatchCol(ByVal SearchText As String)
        Try
            Dim dt As DataTable
            Dim qSearchText As String

            If SearchText <> "" Then
                ' Single quotes are doubled so typed text stays inside the SQL literal, e.g. O'B
                ' becomes O''B. The leading "and" lets the fragment be appended directly after the
                ' fixed where clause.
                qSearchText = "and qBatchID LIKE '%" & SearchText.Replace("'", "''") & "%'"
            Else
                qSearchText = ""
            End If

            dt = FendarenServices.UtilityService.GetDynamicData("select distinct qBatchID from TmpCYDATRAWithdrawalProcess where Status = 'S' and qBatchID <> 'N/A' " & qSearchText & " order by qBatchID")

            ' When nothing matches, the combo keeps its previous columns and data source and no
            ' popup opens.
            If dt.Rows.Count > 0 Then
                cmbBatch.Properties.Columns.Clear()
                cmbBatch.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBatchID", 100, "Batch Number"))
                cmbBatch.Properties.DisplayMember = "qBatchID"
                cmbBatch.Properties.ValueMember = "qBatchID"
                cmbBatch.Properties.DataSource = dt
                ' The list opens immediately, so the user sees the filtered results right after
                ' the reload.
                cmbBatch.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbBatch_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbBatch.ButtonPressed
        ' Only the drop-down button reloads the list; other button kinds are ignored. The editor's
        ' current text is read late-bound from sender and used as the search text.
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbcmbBatchCol(sender.text)
        End If
    End Sub

    ''' <summary>
    ''' A typed value that is not in the list triggers a reload filtered by that text, so the user
    ''' can search by part of a batch ID.
    ''' </summary>
    Private Sub cmbBatch_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbBatch.ProcessNewValue
        LoadcmbcmbBatchCol(sender.text)
    End Sub

    ''' <summary>
    ''' The enquiry list covers batches in statuses S, A and F, which LoadGrid shows as Stock Sold
    ''' Off, Waiting Final Upload and Gen Fee Done. An extra "ALL" entry is added to the list.
    ''' </summary>
    Private Sub LoadcmbcmbEnquiryBatchCol(ByVal SearchText As String)
        Try
            Dim dt As DataTable
            Dim qSearchText As String

            If SearchText <> "" Then
                qSearchText = "and qBatchID LIKE '%" & SearchText.Replace("'", "''") & "%'"
            Else
                qSearchText = ""
            End If

            dt = FendarenServices.UtilityService.GetDynamicData("select distinct qBatchID from TmpCYDATRAWithdrawalProcess where qBatchID <> 'N/A' and Status in ('S','A','F') " & qSearchText & " order by qBatchID")

            If dt.Rows.Count > 0 Then
                cmbEnquiryBatch.Properties.Columns.Clear()
                cmbEnquiryBatch.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBatchID", 100, "Batch Number"))

                ' INSERT ALL
                Dim dr As DataRow
                ' "ALL" is added only after the query has returned at least one batch, so an empty
                ' result still leaves the combo unchanged.
                dr = dt.NewRow()
                dr("qBatchID") = "ALL"
                dt.Rows.Add(dr)

                ' SORTING
                Dim dv As DataView = New DataView(dt)
                ' The DataView re-sorts after "ALL" was appended, so it takes its place in string
                ' order among the IDs instead of staying last. ToTable copies the sorted rows into
                ' the table that gets bound.
                dv.Sort = "qBatchID ASC"
                Dim dtSort As DataTable = dv.ToTable


                cmbEnquiryBatch.Properties.DisplayMember = "qBatchID"
                cmbEnquiryBatch.Properties.ValueMember = "qBatchID"
                cmbEnquiryBatch.Properties.DataSource = dtSort
                cmbEnquiryBatch.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbEnquiryBatch_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbEnquiryBatch.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbcmbEnquiryBatchCol(sender.text)
        End If
    End Sub

    Private Sub cmbEnquiryBatch_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbEnquiryBatch.ProcessNewValue
        LoadcmbcmbEnquiryBatchCol(sender.text)
    End Sub

    ''' <summary>
    ''' The print list holds only batches with Status 'T', which LoadGrid shows as Completed. It is
    ''' ordered by batch ID in descending string order.
    ''' </summary>
    Private Sub LoadcmbcmbPrintBatchCol(ByVal SearchText As String)
        Try
            Dim dt As DataTable
            Dim qSearchText As String

            If SearchText <> "" Then
                qSearchText = "and qBatchID LIKE '%" & SearchText.Replace("'", "''") & "%'"
            Else
                qSearchText = ""
            End If

            dt = FendarenServices.UtilityService.GetDynamicData("select distinct qBatchID from TmpCYDATRAWithdrawalProcess where qBatchID <> 'N/A' and Status = 'T' " & qSearchText & " order by qBatchID desc")

            If dt.Rows.Count > 0 Then
                cmbPrintBatch.Properties.Columns.Clear()
                cmbPrintBatch.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBatchID", 100, "Batch Number"))
                cmbPrintBatch.Properties.DisplayMember = "qBatchID"
                cmbPrintBatch.Properties.ValueMember = "qBatchID"
                cmbPrintBatch.Properties.DataSource = dt
                cmbPrintBatch.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbPrintBatch_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbPrintBatch.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Combo Then
            LoadcmbcmbPrintBatchCol(sender.text)
        End If
    End Sub

    Private Sub cmbPrintBatch_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPrintBatch.ProcessNewValue
        LoadcmbcmbPrintBatchCol(sender.text)
    End Sub

    ''' <summary>
    ''' Pages 0 and 1 both reload the 'W' rows; page 0 labels the buttons Save/Remove and page 1
    ''' labels them Approve/Reject. Page 2 shows an empty table, from Initialize and
    ''' CreateTemporaryTable, for batch assignment with Remove disabled. Any other page unbinds the
    ''' grid and disables both buttons.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged

        If XtraTabControl1.SelectedTabPageIndex = 0 Then
            Call Initialize()
            Call LoadGrid("N/A", "W")
            btnSave.Text = MYLanguage.Btn_Save
            btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)

            btnRemove.Text = MYLanguage.Btn_Remove
            btnRemove.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RemoveRow, MYLanguage.Stc_RemoveRow)

            btnSave.Enabled = True
            btnRemove.Enabled = True

            gvProcessDate.Visible = False
            gvqBatchID.Visible = False
            gvReportDateOne.Visible = False
            gvReportDateTwo.Visible = False
            gvChequeDate.Visible = False
            gvChequeNo.Visible = False

        ElseIf XtraTabControl1.SelectedTabPageIndex = 1 Then
            Call Initialize()
            Call LoadGrid("N/A", "W")
            btnSave.Text = MYLanguage.Btn_Approve
            btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Approve, MYLanguage.Stc_Approval)

            btnRemove.Text = MYLanguage.Btn_Reject
            btnRemove.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ConfirmReject, MYLanguage.Stc_ConfirmReject)

            btnSave.Enabled = True
            btnRemove.Enabled = True

            gvProcessDate.Visible = False
            gvqBatchID.Visible = False
            gvReportDateOne.Visible = False
            gvReportDateTwo.Visible = False
            gvChequeDate.Visible = False
            gvChequeNo.Visible = False


        ElseIf XtraTabControl1.SelectedTabPageIndex = 2 Then
            ' The grid is unbound before CreateTemporaryTable runs and is bound again only
            ' afterwards, so the grid never points at a table that is being rebuilt.
            gcCapital.DataSource = Nothing
            Call Initialize()
            Call CreateTemporaryTable()
            gcCapital.DataSource = dtCapital

            btnSave.Text = "Update Or Assign Batch"
            btnSave.SuperTip = ModClientUtility.GetSuperTips("Update or Upload", "Click to Udpdate or Upload selected requests to batch.")

            btnRemove.Text = MYLanguage.Btn_Remove
            btnRemove.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RemoveRow, MYLanguage.Stc_RemoveRow)

            btnSave.Enabled = True
            btnRemove.Enabled = False

            gvProcessDate.Visible = True
            ' Puts ProcessDate at the fifth column position, between the columns used for batch
            ' assignment.
            gvProcessDate.VisibleIndex = 4
            gvqBatchID.Visible = True
            gvReportDateOne.Visible = False
            gvReportDateTwo.Visible = False
            gvChequeDate.Visible = False
            gvChequeNo.Visible = False

        Else
            ' No page other than 0 to 2 has its own save or remove action, so both buttons are
            ' disabled and the grid is cleared.
            gcCapital.DataSource = Nothing
            btnSave.Enabled = False
            btnRemove.Enabled = False

            gvqBatchID.Visible = False
            gvReportDateOne.Visible = False
            gvReportDateTwo.Visible = False
            gvChequeDate.Visible = False
            gvChequeNo.Visible = False
        End If


    End Sub


    ''' <summary>
    ''' Jumps to the notification page and loads unbatched rows with status 'S'. LoadGrid hides
    ''' gvqBatchID when it finds rows, so the batch and process date columns are shown only after
    ''' LoadGrid returns.
    ''' </summary>
    Private Sub btnNotification_Click(sender As System.Object, e As System.EventArgs) Handles btnNotification.Click
        XtraTabControl1.SelectedTabPage = XtraTabPage3

        Call LoadGrid("N/A", "S")

        gvqBatchID.Visible = True
        gvqBatchID.VisibleIndex = 9
        gvProcessDate.Visible = True
        gvProcessDate.VisibleIndex = 4
    End Sub

    ''' <summary>
    ''' Opens the approval page with the 'W' rows and Approve/Reject captions, as tab index 1 does,
    ''' but without calling Initialize and with a different approval tooltip text.
    ''' </summary>
    Private Sub btnNotifApproval_Click(sender As System.Object, e As System.EventArgs) Handles btnNotifApproval.Click
        XtraTabControl1.SelectedTabPage = XtraTabPage5
        Call LoadGrid("N/A", "W")
        btnSave.Text = MYLanguage.Btn_Approve
        btnSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Approve, MYLanguage.Stc_ApproveTransaction)

        btnRemove.Text = MYLanguage.Btn_Reject
        btnRemove.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ConfirmReject, MYLanguage.Stc_ConfirmReject)

        btnSave.Enabled = True
        btnRemove.Enabled = True

        gvProcessDate.Visible = False
        gvqBatchID.Visible = False
        gvReportDateOne.Visible = False
        gvReportDateTwo.Visible = False
        gvChequeDate.Visible = False
        gvChequeNo.Visible = False

    End Sub

    ''' <summary>
    ''' dtCapital is rebuilt only when the service returns rows. With none, the grid stays unbound
    ''' from the first reset and dtCapital and the entry controls are left as they were. The fund
    ''' name for each row comes from a separate GetDesc service call.
    ''' </summary>
    Public Sub LoadGrid(ByVal qBatchID As String, ByVal v_sStatus As String)
        Try
            Dim dt As FendarenServiceRef.RS_CapitalService.DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable
            Dim v_dr As DataRow

            gcCapital.DataSource = Nothing

            dt = FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDNStatus(qBatchID, v_sStatus)

            If dt.Rows.Count > 0 Then
                gcCapital.DataSource = Nothing
                Call CreateTemporaryTable()

                For i = 0 To dt.Rows.Count - 1
                    v_dr = dtCapital.NewRow
                    v_dr(dtCapital.Columns("Select")) = False
                    v_dr(dtCapital.Columns("qFundCode")) = dt(i).qFundCode
                    v_dr(dtCapital.Columns("FundName")) = FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", dt(i).qFundCode, "")
                    v_dr(dtCapital.Columns("NotificationDate")) = dt(i).NotificationDate
                    ' ProcessDate shows GenFeeDate, except when GenFeeDate equals "1-1-3000"; then
                    ' the row's own ProcessDate is shown.
                    If dt(i).GenFeeDate <> "1-1-3000" Then
                        v_dr(dtCapital.Columns("ProcessDate")) = dt(i).GenFeeDate
                    Else
                        v_dr(dtCapital.Columns("ProcessDate")) = dt(i).ProcessDate
                    End If
                    v_dr(dtCapital.Columns("Amount")) = dt(i).GrossProceed
                    v_dr(dtCapital.Columns("Type")) = dt(i).Type
                    v_dr(dtCapital.Columns("Remark")) = dt(i).Remarks
                    ' Both C1 and C show as Request Rejected. An unlisted code leaves the Status
                    ' cell unset.
                    If dt(i).Status = "W" Then
                        v_dr(dtCapital.Columns("Status")) = "Waiting Approval"
                    ElseIf dt(i).Status = "C1" Then
                        v_dr(dtCapital.Columns("Status")) = "Request Rejected"
                    ElseIf dt(i).Status = "P" Then
                        v_dr(dtCapital.Columns("Status")) = "Waiting Stock Sold Off"
                    ElseIf dt(i).Status = "S" Then
                        v_dr(dtCapital.Columns("Status")) = "Stock Sold Off"
                    ElseIf dt(i).Status = "F" Then
                        v_dr(dtCapital.Columns("Status")) = "Gen Fee Done"
                    ElseIf dt(i).Status = "A" Then
                        v_dr(dtCapital.Columns("Status")) = "Waiting Final Upload"
                    ElseIf dt(i).Status = "C" Then
                        v_dr(dtCapital.Columns("Status")) = "Request Rejected"
                    ElseIf dt(i).Status = "U" Then
                        v_dr(dtCapital.Columns("Status")) = "Transaction Uploaded"
                    ElseIf dt(i).Status = "T" Then
                        v_dr(dtCapital.Columns("Status")) = "Completed"
                    End If
                    v_dr(dtCapital.Columns("qTempTrnID")) = dt(i).qTempTrnID
                    v_dr(dtCapital.Columns("qBatchID")) = dt(i).qBatchID

                    v_dr(dtCapital.Columns("ExpMngFee")) = dt(i).ExpMngFee
                    v_dr(dtCapital.Columns("ExpCustFee")) = dt(i).ExpCustFee
                    v_dr(dtCapital.Columns("ExpPerformanceFee")) = dt(i).ExpPerformanceFee
                    v_dr(dtCapital.Columns("ExpBankCharges")) = dt(i).ExpBankCharges

                    v_dr(dtCapital.Columns("ReportDateOne")) = dt(i).ReportDateOne
                    v_dr(dtCapital.Columns("ReportDateTwo")) = dt(i).ReportDateTwo
                    v_dr(dtCapital.Columns("ChequeNo")) = dt(i).ChequeNo
                    v_dr(dtCapital.Columns("ChequeDate")) = dt(i).ChequeDate

                    v_dr(dtCapital.Columns("ExpMaintenanceFee")) = dt(i).ExpMaintenanceFee
                    v_dr(dtCapital.Columns("ExpWrapFee")) = dt(i).ExpWrapFee

                    v_dr(dtCapital.Columns("SettCurr")) = dt(i).SettCurr
                    v_dr(dtCapital.Columns("PayCurr")) = dt(i).PayCurr
                    v_dr(dtCapital.Columns("Inactive")) = dt(i).Inactive

                    ' Calculate Amount if Full Settlement

                    If dt(i).Type = "FULL" AndAlso v_sStatus = "S" Then
                        ' For FULL withdrawals loaded with status 'S', the gross proceed set above
                        ' is replaced by the sum of end balances from the fund's account movement
                        ' for the single date dtBoBizDateCycle2 in the current company.
                        Dim v_dAmount As Double = 0
                        Dim dtMVTransaction As New RS_RadarPortFolio.DsProGenBo.sp_AccountMovementDataTable
                        dtMVTransaction = FendarenServices.RadarPortFolioService.AccountMovement(dtBoBizDateCycle2, dtBoBizDateCycle2, dt(i).qFundCode, dt(i).qFundCode, MdlGlobalVariable.g_CurrentCompanyID)
                        For Each drTransaction As DataRow In dtMVTransaction.Rows
                            Dim v_sAccCode As String = ""
                            ' Keeps only the last six characters of the GL code, e.g. "000-299000"
                            ' gives "299000", so the first digit of that part can select the
                            ' account group.
                            v_sAccCode = drTransaction("GLCode").ToString.Remove(0, drTransaction("GLCode").ToString.Length - 6)
                            ' For company "IP", every balance whose six-character suffix starts
                            ' with 2, 3 or 5 is summed, whatever its currency.
                            If dtCompanyID = "IP" Then
                                If v_sAccCode.StartsWith("2") OrElse v_sAccCode.StartsWith("3") OrElse v_sAccCode.StartsWith("5") Then
                                    v_dAmount += drTransaction("EndBal")
                                End If
                            Else
                                ' Other companies count only two kinds of account: those whose
                                ' suffix starts with 5, and those whose code contains
                                ' "000-299000". Both must have a second dash-separated segment
                                ' that begins with the settlement currency; e.g. "X-USD01-500100"
                                ' counts when SettCurr is "USD". A code containing "000-299000"
                                ' has a suffix starting with 2, so it cannot also match the first
                                ' test.
                                Dim strGLCode() As String
                                If v_sAccCode.StartsWith("5") Then
                                    strGLCode = drTransaction("GLCode").ToString.Split("-")
                                    If strGLCode(1).Substring(0, 3) = dt(i).SettCurr Then
                                        v_dAmount += drTransaction("EndBal")
                                    End If
                                End If

                                If drTransaction("GLCode").ToString.Contains("000-299000") Then
                                    strGLCode = drTransaction("GLCode").ToString.Split("-")
                                    If strGLCode(1).Substring(0, 3) = dt(i).SettCurr Then
                                        v_dAmount += drTransaction("EndBal")
                                    End If
                                End If
                            End If
                        Next

                        ' Overwrites the Amount set from GrossProceed earlier in the loop, so full
                        ' settlements show the live balance total instead.
                        v_dr(dtCapital.Columns("Amount")) = v_dAmount
                    End If

                    dtCapital.Rows.Add(v_dr)
                Next

                ' The grid is bound only after every row is added, and BestFitColumns then sizes
                ' the columns to the loaded content.
                gcCapital.DataSource = dtCapital
                gvCapital.BestFitColumns()

                ' The entry and upload controls are enabled only on this path, that is, only when
                ' the service returned rows.
                cmbFundCode.Enabled = True
                dtpNotificationDate.Enabled = True
                txtAmount.Enabled = True
                rgType.Enabled = True
                txtRemark.Enabled = True
                btnToGrid.Enabled = True
                btnBatchUpload.Enabled = True

                ' The Select checkbox column is forced to the first position, and the batch,
                ' report date and cheque columns are hidden. Callers that need any of them must
                ' show them again after this call.
                gvSelect.Visible = True
                gvSelect.VisibleIndex = 0
                gvqBatchID.Visible = False
                gvReportDateOne.Visible = False
                gvReportDateTwo.Visible = False
                gvChequeDate.Visible = False
                gvChequeNo.Visible = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
