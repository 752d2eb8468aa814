' Lists repo placements for a chosen fund and placement date, and lets the user reverse one, pick
' one for editing, or book a margin top-up or clawback against it. Changing the fund lookup, the
' REPO/REVERSEREPO radio group or the placement date refills the grid through FillGridview when
' all three have text. The action buttons then follow the grid's enabled state. Focusing a row
' loads its event code and unlocks the top-up, remark and back-dating inputs. After the form
' closes, the opener reads the chosen event code through ReturnSelectedTrnID. dtBoBizDate is
' shared by the date limits and is refreshed for the fund's cycle on reverse.
Imports System.Resources
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenCommonLib
Imports FendarenServiceRef

Public Class FormRPReverseRepoListing
    ''' <summary>
    ''' Fetched once at construction with cycle 0. btnReverse_Click overwrites it with the fund's
    ''' cycle date, and later trade-date limits in ceTradeDate_CheckedChanged use whichever value is
    ''' current.
    ''' </summary>
    Dim dtBoBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Set only by btnEdit_Click. It stays as the empty string when the form is closed by Cancel or
    ''' the window, which tells the caller nothing was chosen.
    ''' </summary>
    Dim EventTrnID As String = ""
    ''' <summary>
    ''' Filled from MYLanguage during Load, so both hold the empty string until the form has loaded.
    ''' </summary>
    Public strMsgSecurityCodeNotFound As String = ""
    Public strMsgHdrSecurityCodeNotFound As String = ""

    ''' <summary>
    ''' Localises labels and tips, sets defaults (REPO, zero top-up, both dates at the business date
    ''' and capped there), and locks every input except the fund lookup until a row is focused.
    ''' </summary>
    Private Sub FormRPReverseRepoListing_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.lblFund.Text = MYLanguage.Lbl_FundCode
        Me.lblPlacementDate.Text = MYLanguage.Lbl_PlacementDate & ":"
        Me.lblTopUp.Text = MYLanguage.Lbl_TopUp
        Me.lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        Me.btnEdit.Text = MYLanguage.Btn_Edit
        Me.btnReverse.Text = MYLanguage.Btn_ReverseS
        Me.btnCancel.Text = MYLanguage.Btn_Cancel
        Me.btnTopUp.Text = MYLanguage.Btn_TopUp
        Me.lblRemark.Text = MYLanguage.Lbl_Remarks
        Me.lblEventCode.Text = MYLanguage.Col_CashEventID & ":"
        ceTradeDate.Text = MYLanguage.Stt_RRBackDatedPlacement
        dePlacementDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Lbl_PlacementDate, MYLanguage.Stc_PlacementDateSelect)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        btnEdit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Edit, MYLanguage.Stc_EditTrn)
        btnReverse.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
        btnCancel.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_Cancel)
        btnTopUp.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TopUp, MYLanguage.Stc_TopUp)
        ceTopUp.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_RRTopUp, MYLanguage.Stc_RRTopUp)

        strMsgSecurityCodeNotFound = MYLanguage.Str_MsgSecurityCodeNotFound
        strMsgHdrSecurityCodeNotFound = MYLanguage.Str_MsgHdrSecurityCodeNotFound

        cmbFundCode.EditValue = ""
        ' Setting this raises rgRROD_EditValueChanged, but the fund is still empty at this point,
        ' so the guard there only disables the action buttons.
        rgRROD.EditValue = "REPO"
        ceTopUp.EditValue = 0

        deTradeDate.Text = dtBoBizDate.ToString("dd-MMM-yyyy")
        ' MaxValue stops a trade or placement date later than the business date.
        ' ceTradeDate_CheckedChanged narrows the trade date further when back-dating is ticked.
        deTradeDate.Properties.MaxValue = dtBoBizDate
        dePlacementDate.Text = dtBoBizDate.ToString("dd-MMM-yyyy")
        dePlacementDate.Properties.MaxValue = dtBoBizDate

        cmbFundCode.Enabled = True
        btnEdit.Enabled = False
        btnTopUp.Enabled = False
        txtEventCode.Enabled = False
        deTradeDate.Enabled = False
        ceTradeDate.Enabled = False
        btnReverse.Enabled = False
        ceTopUp.Enabled = False
        txtRemark.Enabled = False

        gvRecord.Columns.Clear()
        gcRecord.Enabled = False
        rgRROD.Enabled = False

        ' The mask doubles as display format, so an entry of 1500 shows as 1,500.00.
        ceTopUp.Properties.Mask.UseMaskAsDisplayFormat = True
        ceTopUp.Properties.Mask.EditMask = "N2"

        ' The fund list is not loaded here. It loads only when the glyph button is pressed or the
        ' user types a new value.
        AddHandler cmbFundCode.ButtonClick, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub


    ''' <summary>
    ''' Chooses what to load by the control's upper-cased name. Only cmbFundCode has a case, so any
    ''' other lookup passed in is left unchanged. The optional key is handed to QuickCMBLoad as
    ''' given.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCtlName As String = UCase(v_ObjCmb.Name)
            Select Case sCtlName
                Case UCase("cmbFundCode")
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' HandleException returning True means the policy asks for a rethrow; otherwise the
            ' error ends here and the form carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Glyph reloads the list before opening the popup. Delete sets an empty value, and
            ' through cmbFundCode_EditValueChanged that disables the action buttons.
            If e.Button.Kind = ButtonPredefines.Glyph Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' sender is a late-bound Object, so Text and ShowPopup resolve at run time. An empty
            ' typed text compares equal to Nothing and skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The three EditValueChanged handlers share one rule: refill only when type, fund and
    ''' placement date all have text. The buttons then copy gcRecord.Enabled, which FillGridview
    ''' sets from whether any rows came back.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        If rgRROD.Text <> "" And cmbFundCode.Text <> "" And dePlacementDate.Text <> "" Then
            FillGridview()
            btnEdit.Enabled = gcRecord.Enabled
            btnReverse.Enabled = gcRecord.Enabled
            btnTopUp.Enabled = gcRecord.Enabled
        Else
            btnEdit.Enabled = False
            btnReverse.Enabled = False
            btnTopUp.Enabled = False
        End If
    End Sub

    Private Sub rgRROD_EditValueChanged(sender As Object, e As EventArgs) Handles rgRROD.EditValueChanged
        If rgRROD.Text <> "" And cmbFundCode.Text <> "" And dePlacementDate.Text <> "" Then
            FillGridview()
            btnEdit.Enabled = gcRecord.Enabled
            btnReverse.Enabled = gcRecord.Enabled
            btnTopUp.Enabled = gcRecord.Enabled
        Else
            btnEdit.Enabled = False
            btnReverse.Enabled = False
            btnTopUp.Enabled = False
        End If
    End Sub

    Private Sub dePlacementDate_EditValueChanged(sender As Object, e As EventArgs) Handles dePlacementDate.EditValueChanged
        If rgRROD.Text <> "" And cmbFundCode.Text <> "" And dePlacementDate.Text <> "" Then
            FillGridview()
            btnEdit.Enabled = gcRecord.Enabled
            btnReverse.Enabled = gcRecord.Enabled
            btnTopUp.Enabled = gcRecord.Enabled
        Else
            btnEdit.Enabled = False
            btnReverse.Enabled = False
            btnTopUp.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Columns are cleared first so the grid builds them afresh from the new table, which the
    ''' column lookups by name below depend on.
    ''' </summary>
    Sub FillGridview()
        gvRecord.Columns.Clear()
        ' The placement date comes from the editor's value, converted implicitly to Date. The fund
        ' comes from the displayed text.
        Dim dtPlacementDate As Date = dePlacementDate.EditValue
        Dim strFundCode As String = cmbFundCode.Text

        If rgRROD.Text = "REPO" Then
            ' The REPO choice queries the service with product type "RE".
            Dim strProductType = "RE"
            Dim dtReverseRepoData As New RS_RadarBond.DsProBndBo.ReverseRepoREListingDataDataTable
            dtReverseRepoData = FendarenServices.RadarBondService.GetReverseRepoREdata(dtPlacementDate, strFundCode, strProductType)

            ' With rows, the grid and all three actions are enabled, and columns are relabelled
            ' and ordered by VisibleIndex 0 to 6. With none, all are disabled and a message names
            ' the type, fund and date.
            If dtReverseRepoData.Rows.Count > 0 Then
                gcRecord.Enabled = True
                btnEdit.Enabled = True
                btnTopUp.Enabled = True
                btnReverse.Enabled = True
                gcRecord.DataSource = dtReverseRepoData

                Me.gvRecord.Columns("qEventTrxID").Caption = "Event Code"
                Me.gvRecord.Columns("qEventTrxID").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("qEventTrxID").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("qEventTrxID").VisibleIndex = 0

                Me.gvRecord.Columns("qCPCode").Caption = "Financial Institute"
                Me.gvRecord.Columns("qCPCode").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("qCPCode").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("qCPCode").VisibleIndex = 1

                Me.gvRecord.Columns("SettCurrency").Caption = "Currency"
                Me.gvRecord.Columns("SettCurrency").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("SettCurrency").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("SettCurrency").VisibleIndex = 2

                Me.gvRecord.Columns("Rate").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("Rate").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("Rate").DisplayFormat.FormatType = Utils.FormatType.Numeric
                Me.gvRecord.Columns("Rate").DisplayFormat.FormatString = "N4"
                Me.gvRecord.Columns("Rate").VisibleIndex = 3

                Me.gvRecord.Columns("Amount").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("Amount").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("Amount").DisplayFormat.FormatType = Utils.FormatType.Numeric
                Me.gvRecord.Columns("Amount").DisplayFormat.FormatString = "N2"
                Me.gvRecord.Columns("Amount").VisibleIndex = 4

                ' These valuation columns stay in the bound table but are hidden from the user.
                Me.gvRecord.Columns("TotalNetMarginValue").Visible = False
                Me.gvRecord.Columns("TotalCollateralValue").Visible = False
                Me.gvRecord.Columns("NewMarketValue").Visible = False

                Me.gvRecord.Columns("MaturityDate").Caption = "Maturity Date"
                Me.gvRecord.Columns("MaturityDate").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("MaturityDate").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("MaturityDate").DisplayFormat.FormatType = Utils.FormatType.DateTime
                Me.gvRecord.Columns("MaturityDate").VisibleIndex = 5

                Me.gvRecord.Columns("qFacilityID").Caption = "Facility ID"
                Me.gvRecord.Columns("qFacilityID").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("qFacilityID").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("qFacilityID").VisibleIndex = 6

                Me.gvRecord.Columns("Threshold").AppearanceCell.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("Threshold").AppearanceHeader.TextOptions.HAlignment = Utils.HorzAlignment.Center
                Me.gvRecord.Columns("Threshold").DisplayFormat.FormatType = Utils.FormatType.Numeric
                Me.gvRecord.Columns("Threshold").DisplayFormat.FormatString = "N2"
                ' Threshold gets a two-decimal format but stays hidden, so the format shows only
                ' if the column is made visible.
                Me.gvRecord.Columns("Threshold").Visible = False
            Else
                gcRecord.Enabled = False
                gcRecord.DataSource = Nothing
                btnEdit.Enabled = False
                btnReverse.Enabled = False
                btnTopUp.Enabled = False
                MessageBox.Show(String.Format("There are no any records with {0} - {1} - {2}", rgRROD.Text, strFundCode, dePlacementDate.Text))
            End If
            ' Runs on both outcomes, after the columns are configured.
            gvRecord.BestFitColumns()
        ElseIf rgRROD.Text = "REVERSEREPO" Then

        End If
    End Sub


    ''' <summary>
    ''' Needs a selected row, then refreshes dtBoBizDate for the fund's cycle and asks
    ''' Yes/No/Cancel. Yes passes True for both flags (back-dated), No passes False for both, and
    ''' Cancel leaves without calling the service. The grid is not reloaded afterwards.
    ''' </summary>
    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try
            If gvRecord.SelectedRowsCount <= 0 Then
                MessageBox.Show("Please select a record.")
                Exit Sub
            End If

            Dim intCycleID As Integer = FendarenServices.UtilityService.GetFundCycle(cmbFundCode.EditValue)
            dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(intCycleID, 0)

            ' Both keys come from the focused row, whatever the selection count above was.
            Dim strEventTrxId As String = gvRecord.GetFocusedRowCellValue("qEventTrxID")
            Dim strFacilityId As String = gvRecord.GetFocusedRowCellValue("qFacilityID")
            Dim confirmation As DialogResult = MessageBox.Show(String.Format("Reverse the selected record in back dated?" & vbNewLine & vbNewLine &
                            "Yes - Reverse Back Dated Record" & vbNewLine &
                            "No - Reverse Record" & vbNewLine &
                            "Cancel - Exit"), MYLanguage.Hdr_SaveConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If confirmation = DialogResult.Yes Then
                FendarenServices.CashService.ReverseReverseRepoRecord(strEventTrxId, strFacilityId, True, True)
            ElseIf confirmation = DialogResult.No Then
                FendarenServices.CashService.ReverseReverseRepoRecord(strEventTrxId, strFacilityId, False, False)
            Else
                Exit Sub
            End If
            MessageBox.Show("Done!")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores the focused row's event code and closes the form, so the opener can read it back
    ''' through ReturnSelectedTrnID.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If gvRecord.SelectedRowsCount <= 0 Then
            MessageBox.Show("Please select a record.")
            Exit Sub
        End If
        EventTrnID = gvRecord.GetFocusedRowCellValue("qEventTrxID")
        Me.Close()
    End Sub

    Function ReturnSelectedTrnID() As String
        Return Me.EventTrnID
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every row change resets the top-up to zero and clears the remark, so values typed for one
    ''' placement do not carry over to the next.
    ''' </summary>
    Private Sub gvRecord_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvRecord.FocusedRowChanged
        txtEventCode.Text = gvRecord.GetFocusedRowCellValue("qEventTrxID")
        ceTopUp.EditValue = 0 : ceTopUp.Enabled = True
        txtRemark.Text = "" : txtRemark.Enabled = True
        ceTradeDate.Enabled = True
    End Sub

    ''' <summary>
    ''' Rejects a zero amount before asking. After OK it fetches the position by event code, then
    ''' requires placement ≤ trade date &lt; maturity. For example, with placement 1 Mar and
    ''' maturity 31 Mar, a trade date of 31 Mar is refused and 30 Mar passes. Only then is the
    ''' margin created.
    ''' </summary>
    Private Sub btnTopUp_Click(sender As Object, e As EventArgs) Handles btnTopUp.Click
        Dim strMessage As String = "Confirm the transaction?"
        Dim strRemark As String = txtRemark.Text
        If ceTopUp.EditValue = 0 Then
            MessageBox.Show("Please insert Margin Call value.")
            Exit Sub
        End If

        If MessageBox.Show(strMessage, MYLanguage.Hdr_SaveConfirmation, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
            Dim strFacilityId As String = gvRecord.GetFocusedRowCellValue("qFacilityID")
            Dim dtBoAAAPositionTrn As New RS_CashService.DsProCshBo.BoAAAPositionTrnDataTable

            dtBoAAAPositionTrn = FendarenServices.CashService.GetTransactionbyqEventTrxID(gvRecord.GetFocusedRowCellValue("qEventTrxID"))

            ' Both sides are late-bound editor values, so the comparison happens at run time on
            ' whatever types the editors hold.
            If deTradeDate.EditValue < dePlacementDate.EditValue Then
                MessageBox.Show("Error! Margin call date must equal or greater than Placement Date!")
                Exit Sub
            ElseIf Not deTradeDate.EditValue < gvRecord.GetFocusedRowCellValue("MaturityDate") Then
                MessageBox.Show("Error! Margin call date can not equal or greater than Maturity Date!")
                Exit Sub
            End If

            If dtBoAAAPositionTrn.Rows.Count > 0 Then

                ' Fund, counterparty, currency and bank account come from the first position row.
                ' The top-up amount is passed as entered, negative for a clawback. The back-dating
                ' check value fills two arguments. Date.Now is round-tripped through its string
                ' form, which drops fractions of a second.
                FendarenServices.ProcessingService.CreateMargin("RC", dtBoAAAPositionTrn(0).qFundCode, "", deTradeDate.EditValue, gvRecord.GetFocusedRowCellValue("MaturityDate"), dtBoAAAPositionTrn(0).qCPCode, dtBoAAAPositionTrn(0).SettCurrency, 0, ceTopUp.EditValue, strFacilityId, dtBoAAAPositionTrn(0).qBankAccNo, strRemark, SecurityManager.CurrentUser.U_ID, CDate(Date.Now.ToString), ceTradeDate.EditValue, ceTradeDate.EditValue, True, 0)

                ' No grid refresh follows, so the list shows the same rows after a margin is
                ' created.
                MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Error! No Data!")
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking unlocks the trade date, starts it at the placement date and bounds it between
    ''' placement and the earlier of maturity and the business date. For example, maturity 10 Mar
    ''' with business date 15 Mar caps it at 10 Mar. Unticking locks the date and resets it to the
    ''' business date.
    ''' </summary>
    Private Sub ceTradeDate_CheckedChanged(sender As Object, e As EventArgs) Handles ceTradeDate.CheckedChanged
        If ceTradeDate.CheckState = CheckState.Checked Then
            deTradeDate.Enabled = True
            ' Uses the focused row's maturity, so the bounds follow whichever row was focused when
            ' the box was ticked.
            If gvRecord.GetFocusedRowCellValue("MaturityDate") <= dtBoBizDate Then
                deTradeDate.Properties.MaxValue = gvRecord.GetFocusedRowCellValue("MaturityDate")
                deTradeDate.Properties.MinValue = dePlacementDate.EditValue
                deTradeDate.EditValue = dePlacementDate.EditValue
            Else
                deTradeDate.Properties.MaxValue = dtBoBizDate
                deTradeDate.Properties.MinValue = dePlacementDate.EditValue
                deTradeDate.EditValue = dePlacementDate.EditValue
            End If
        Else
            deTradeDate.Enabled = False
            deTradeDate.EditValue = dtBoBizDate
        End If
    End Sub

    ''' <summary>
    ''' Opens the margin listing modally for the focused row's facility and event code, and disposes
    ''' it once the dialog closes.
    ''' </summary>
    Private Sub gvRecord_DoubleClick(sender As Object, e As EventArgs) Handles gvRecord.DoubleClick

        Dim FormListMargin As New FormRPMarginListing
        FormListMargin.passID(CStr(gvRecord.GetFocusedRowCellValue("qFacilityID")), CStr(gvRecord.GetFocusedRowCellValue("qEventTrxID")))
        ' The wait cursor is set only after passID, so it covers the dialog's display and is
        ' restored when the dialog closes.
        Me.Cursor = Cursors.WaitCursor
        FormListMargin.ShowDialog()
        FormListMargin.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A negative amount relabels the button as Clawback. Zero or positive restores the top-up text
    ''' and tip, and btnTopUp_Click handles both cases.
    ''' </summary>
    Private Sub ceTopUp_EditValueChanged(sender As Object, e As EventArgs) Handles ceTopUp.EditValueChanged

        If ceTopUp.EditValue < 0 Then
            btnTopUp.Text = "Clawback"
            btnTopUp.SuperTip = ModClientUtility.GetSuperTips("CLAWBACK", "Click to clawback for the related Repo(borrow) record")
        Else
            btnTopUp.Text = MYLanguage.Btn_TopUp
            btnTopUp.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TopUp, MYLanguage.Stc_TopUp)
        End If
    End Sub
End Class
