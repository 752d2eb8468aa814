' Lists dealer additional-limit requests for a chosen trade date and lets the user approve or
' reject the focused request. On load the captions are applied, the date is set to the back-office
' business date and the list is fetched; Browse refetches after validation. Approve and Reject
' share one handler, which saves the breach-approval row and, on approval, the dealer's
' transaction limit inside one TransactionScope, then emails the dealer and reloads. The button
' states set by LoadRequestList decide which actions are open, so that method must run after every
' date change.
#Region "Imports"
Imports FendarenMultilingual.Class_EN_US
Imports FendarenServiceRef

Imports System.Net.Mail
Imports System.Transactions
#End Region

Public Class UcRADALApproval

#Region "Private Sub"
    ''' <summary>
    ''' Assigns the localized strings imported from Class_EN_US to buttons, labels, grid columns and
    ''' super tips; Load calls it before any data is fetched.
    ''' </summary>
    Private Sub ApplyUIText()
        btnList.Text = Btn_Browse
        btnApprove.Text = Btn_Approve
        btnReject.Text = Btn_Reject
        LblTitle.Text = Str_DealerAdditionalLimitApproval

        lblTradeDate.Text = Lbl_TradeDate

        gcList.Text = Hdr_DealerAdditionalLimitRequests
        gcBrowse.Text = Stt_Browse
        gvColBreachID.Caption = Col_BreachID
        gvColTradeDate.Caption = Col_TradeDate
        gvColDealer.Caption = Col_Dealer
        gvColComplianceAssetClass.Caption = Col_ComplianceAssetClass
        gvColAmt.Caption = Col_Amount
        gvColRemark.Caption = Col_Remarks
        gvColKeyInDate.Caption = Col_RequestDate

        Me.btnList.SuperTip = ModClientUtility.GetSuperTips(Stt_List, Stc_ListRequestList)
        Me.btnApprove.SuperTip = ModClientUtility.GetSuperTips(Stt_Approved, Stc_Approval)
        Me.btnReject.SuperTip = ModClientUtility.GetSuperTips(Stt_Rejected, Stc_Rejected)
        Me.dtTradeDate.SuperTip = ModClientUtility.GetSuperTips(Stt_TradeDate, Stc_TradeDate)

    End Sub
    ''' <summary>
    ''' Fetches the requests for the selected date and sets the buttons. With rows on today's
    ''' business date both buttons are enabled. With rows on any other date only Reject is enabled.
    ''' With no rows both are disabled.
    ''' </summary>
    Private Sub LoadRequestList()
        Try
            Dim dtBreachAprTrn As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
            dtBreachAprTrn = FendarenServices.LimitEngineService.GetBreachAprTrnByAdditionalLimitRequestList(dtTradeDate.DateTime)
            If dtBreachAprTrn.Rows.Count > 0 Then
                ' Approval is allowed only for the current business date, which is looked up again
                ' on every reload rather than cached.
                If dtTradeDate.DateTime <> FendarenServices.UtilityService.GetBoBizDate(0, 0) Then
                    Me.btnApprove.Enabled = False
                    Me.btnReject.Enabled = True
                Else
                    Me.btnApprove.Enabled = True
                    Me.btnReject.Enabled = True
                End If
            Else
                Me.btnApprove.Enabled = False
                Me.btnReject.Enabled = False
            End If

            GridControl.DataSource = Nothing
            GridControl.DataSource = dtBreachAprTrn
            GridView.BestFitColumns()
        Catch ex As Exception
            ' The policy's return value decides: true rethrows to the caller; false ends the error
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Event Handler"
    ''' <summary>
    ''' The date must be set before LoadRequestList, because the service query reads dtTradeDate.
    ''' </summary>
    Private Sub UcRAStockCreationApproval_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ApplyUIText()
            dtTradeDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            LoadRequestList()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles both buttons; every branch below compares sender.Name() with "btnApprove", so
    ''' renaming that control would turn every click into a reject.
    ''' </summary>
    Private Sub btnApprove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApprove.Click, btnReject.Click
        Try
            ' The stored flag is "A" for approve and "C" for reject.
            Dim sApprovalFlag As String = IIf(sender.Name() = "btnApprove", "A", "C")
            Dim sPromptMsg As String = IIf(sender.Name() = "btnApprove", "APPROVE", "REJECT")
            Dim bDoSave As Boolean = False

            Dim sBreachID As String = GridView.GetDataRow(GridView.FocusedRowHandle)("qBreachID").ToString
            Dim sRemarks As String = GridView.GetDataRow(GridView.FocusedRowHandle)("Remarks").ToString
            Dim sProductType As String = GridView.GetDataRow(GridView.FocusedRowHandle)("qProductType").ToString
            Dim bUpdateEmail As Boolean = False

            ' An empty breach ID is treated as no selection and only shows an error.
            If sBreachID <> "" Then
                If sRemarks.Length = 0 Then
                    ' 6 is DialogResult.Yes; answering No leaves bDoSave false and nothing is
                    ' saved.
                    If MessageBox.Show("Do you want to save without remarks?", Str_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = 6 Then
                        bDoSave = True
                    End If
                Else
                    bDoSave = True
                End If

                If bDoSave Then
                    ' FaceValue is shown with two decimals and group separators, and
                    ' IncludeLeadingDigit is False, so 1234567.5 displays as 1,234,567.50 and 0.5
                    ' as .50.
                    If MessageBox.Show("Confirm " & sPromptMsg & " Dealer Additional Limit?" & vbCrLf & "Amount:  " & FormatNumber(GridView.GetDataRow(GridView.FocusedRowHandle)("FaceValue").ToString, 2, TriState.False, TriState.True, TriState.UseDefault).ToString & vbCrLf & "Dealer : " & GridView.GetDataRow(GridView.FocusedRowHandle)("qFundCode").ToString, Str_Approval, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = 6 Then
                        Dim dtBrchAprTrn As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
                        ' The row is reloaded by breach ID, so the update is applied to the
                        ' service's current copy, not to the grid row.
                        dtBrchAprTrn = FendarenServices.LimitEngineService.GetBreachAprTrnByBreachID(sBreachID)
                        Dim sRejectedBy As String = Nothing
                        Dim dtRejectedTime As DateTime = Nothing
                        ' If no row comes back, nothing is stamped and bUpdateEmail stays false;
                        ' the update below is still called with the empty table.
                        If dtBrchAprTrn.Rows.Count > 0 Then
                            If sender.Name() = "btnApprove" Then
                                dtBrchAprTrn(0).ApprovedBy = SecurityManager.CurrentUser.U_ID
                                dtBrchAprTrn(0).ApprovedTime = FendarenServices.UtilityService.g_dtSysNow
                            Else
                                ' The rejecting user and time are not written to the row; they are
                                ' kept only for the email body.
                                sRejectedBy = SecurityManager.CurrentUser.U_ID
                                dtRejectedTime = FendarenServices.UtilityService.g_dtSysNow
                            End If

                            dtBrchAprTrn(0).Remarks = sRemarks
                            dtBrchAprTrn(0).ApprovalFlag = sApprovalFlag
                            bUpdateEmail = True
                        End If

                        ' Maps the grid code to the limit type key: "UNI" becomes "UNIT", and any
                        ' other value, empty included, becomes "VALUE".
                        If sProductType = "UNI" Then
                            sProductType = "UNIT"
                        Else
                            sProductType = "VALUE"
                        End If

                        ' On reject this table stays empty and is never sent.
                        Dim dtSDFLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
                        If sender.Name() = "btnApprove" Then
                            dtSDFLimit = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClassType(GridView.GetDataRow(GridView.FocusedRowHandle)("qFundCode").ToString, GridView.GetDataRow(GridView.FocusedRowHandle)("qStockCode").ToString, sProductType)
                            If dtSDFLimit.Rows.Count > 0 Then
                                ' FaceValue becomes the new AdditionalLimit on the first matching
                                ' limit row only; with no match the empty table is still sent for
                                ' update.
                                dtSDFLimit(0).AdditionalLimit = GridView.GetDataRow(GridView.FocusedRowHandle)("FaceValue")
                            End If
                        End If

                        ' Complete is reached only when both updates succeed; leaving the scope
                        ' without it aborts the transaction, so neither change should persist on
                        ' its own.
                        Dim scope As New TransactionScope
                        Using scope
                            Try
                                FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtBrchAprTrn)
                                If sender.Name() = "btnApprove" Then
                                    FendarenServices.SDFComplianceService.Update_Limit_TransactionLimit(dtSDFLimit)
                                End If
                                scope.Complete()
                                ' The success message is shown after Complete but still inside the
                                ' scope, so the transaction is committed only when the scope is
                                ' disposed, after the message is closed.
                                MessageBox.Show(IIf(sender.Name() = "btnApprove", Str_DealerAdditionalLimitApproved, Str_DealerAdditionalLimitRejected), IIf(sender.Name() = "btnApprove", Str_Approved, Str_Rejected), MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Catch ex As Exception
                                ' Rethrowing passes the error to the outer policy handler, so the
                                ' email and the reload are skipped.
                                scope.Dispose()
                                Throw
                            End Try
                        End Using

                        ' Mail goes out only after the transaction block ends without error, and
                        ' only when a breach row was found and stamped.
                        If bUpdateEmail Then
                            ' The recipient is the Email column of _User whose U_ID equals the
                            ' row's qFundCode, trimmed.
                            Dim sEmailAddress As String = FendarenServices.UtilityService.GetDesc("Email", "_User", "U_ID", dtBrchAprTrn(0).qFundCode, "").ToString.Trim
                            Dim sHeader As String
                            Dim sEmailBody As String
                            If sender.Name() = "btnApprove" Then
                                sHeader = "OnePortfolio - APPROVED: Approval Request: " & dtBrchAprTrn(0).qBreachID
                                sEmailBody = "Your approval request with ID " & dtBrchAprTrn(0).qBreachID & " has been APPROVED<BR><BR>"
                                sEmailBody &= "Approved By: " & dtBrchAprTrn(0).ApprovedBy & " <BR>"
                                sEmailBody &= "Approved Time: " & dtBrchAprTrn(0).ApprovedTime.ToShortDateString & " " & dtBrchAprTrn(0).ApprovedTime.ToLongTimeString & " <BR>"
                                sEmailBody &= "Comment: " & dtBrchAprTrn(0).Remarks
                            Else
                                sHeader = "OnePortfolio - REJECTED: Approval Request: " & dtBrchAprTrn(0).qBreachID
                                sEmailBody = "Your approval request with ID " & dtBrchAprTrn(0).qBreachID & " has been REJECTED<BR><BR>"
                                sEmailBody &= "Rejected By: " & sRejectedBy & " <BR>"
                                sEmailBody &= "Rejected Time: " & dtRejectedTime.ToShortDateString & " " & dtRejectedTime.ToLongTimeString & " <BR>"
                                sEmailBody &= "Comment: " & dtBrchAprTrn(0).Remarks
                            End If
                            SendEmailAlert(sHeader, sEmailBody, sEmailAddress)
                        End If
                        ' Reload refreshes the grid and recomputes the button states for the
                        ' current date.
                        LoadRequestList()
                    End If
                End If
            Else
                MessageBox.Show(Str_NoRecordSelected, Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The validation provider must accept the trade date before the list is fetched; otherwise
    ''' nothing happens.
    ''' </summary>
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            If dvpTradeDate.Validate() Then
                LoadRequestList()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Private Sub"
    ''' <summary>
    ''' Passing the address through MailAddressCollection makes an empty or malformed address throw
    ''' here and go to the exception policy, so SendMail is never called with it.
    ''' </summary>
    Private Sub SendEmailAlert(ByVal sHeader As String, ByVal sEmailBody As String, ByVal sEmailAddress As String)
        Try
            Dim sMail As New MailAddressCollection
            sMail.Add(sEmailAddress)
            Dim sToAddress As String = String.Join(",", sMail)
            SendMail(sToAddress, sHeader, sEmailBody)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
