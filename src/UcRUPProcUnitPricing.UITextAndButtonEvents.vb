' Fills the unit pricing control's captions, button text, radio descriptions and tooltips from the
' MYLanguage object, and handles its filter controls and buttons. The pricing mode combo drives
' the rest. Its handler enables or disables the filters and picks the banded grid or the
' multi-class grid. It also sets the sMCType filter that the fund lookup reads, then refills the
' grid. The three radio groups re-run that same handler. Date, foreign and all-funds changes
' refill the grid with the current pricing date. CheckAll and gvMultiClass_SelectionChanged
' coordinate through the shared bSelect flag. Most button handlers open a modal dialog and send
' any exception to the presentation exception policy.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports FendarenServiceRef

Partial Public Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Not wrapped in Try, so a missing language entry or a missing control item raises straight to
    ''' the caller.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            'Top panel
            LblPricingMode.Text = .Lbl_PricingMode
            LblFundCycle.Text = .Lbl_FundCycle
            LblFundCode.Text = .Lbl_FundCode
            LblPricingDate.Text = .Lbl_PricingDate

            'Card grid view
            chkSelect.Caption = .Col_Select
            qValDate.Caption = .Col_PricingDate
            qFundCode.Caption = .Col_FundCode
            BuyPrice.Caption = .Col_BuyPrice
            PriceChange.Caption = .Col_PriceChange
            NAV.Caption = .Col_NAV
            CloseFlag.Caption = .Col_CloseFlag
            FundName.Caption = .Col_FundName
            CheckZero.Caption = .Col_C1CheckZero
            CheckTB.Caption = .Col_C2CheckTB
            CheckBS.Caption = .Col_C3CheckBS
            CheckZeroAll.Caption = .Col_C4CheckZeroAll
            CheckBFTB.Caption = .Col_C5CheckBFTB
            CheckVal.Caption = .Col_C6CheckVal
            Frequency.Caption = .Col_Frequency
            LastValDate.Caption = .Col_LastPricingDate
            Progress.Caption = .Col_Progress
            TotalUnits.Caption = .Col_TotalUnits
            PriceChangeInPerc.Caption = .Col_PriceChgInPerc

            ' The multi-class grid columns reuse the banded view's language keys, so both views
            ' show the same headers for the same data.
            gccMCValDate.Caption = .Col_PricingDate
            gccMCFundCode.Caption = .Col_FundCode
            gccMCBuyPrice.Caption = .Col_BuyPrice
            gccMCPriceChange.Caption = .Col_PriceChange
            gccMCNAV.Caption = .Col_NAV
            gccMCCloseFlag.Caption = .Col_CloseFlag
            gccMCFundName.Caption = .Col_FundName
            gccMCChkZero.Caption = .Col_C1CheckZero
            gccMCChkTB.Caption = .Col_C2CheckTB
            gccMCChkBS.Caption = .Col_C3CheckBS
            gccMCChkZeroAll.Caption = .Col_C4CheckZeroAll
            gccMCChkBFTB.Caption = .Col_C5CheckBFTB
            gccMCChkVal.Caption = .Col_C6CheckVal
            gccMCFrequency.Caption = .Col_Frequency
            gccMCLastValDate.Caption = .Col_LastPricingDate
            gccMCProgress.Caption = .Col_Progress

            gccMCBaseFundCode.Caption = .Col_BaseFundCode
            gccMCType.Caption = .Col_MultiClassType
            gccMCGrpValDate.Caption = .Col_PricingDate

            gccUnitRatio.Caption = .Str_MCR
            gccCurrencyCode.Caption = .Str_Currency
            ' Built from two language entries joined by a space, so the header follows whatever
            ' the currency and NAV texts are in the current language.
            gccBaseCurNAV.Caption = .Col_BaseCurrency & " " & .Col_NAV
            gccTotalUnits.Caption = .Col_TotalUnits
            gccMCPriceChangeInPerc.Caption = .Col_PriceChgInPerc

            'Summary btn
            BtnShow.Text = .Btn_Show
            BtnGenerate.Text = .Btn_Generate
            btnInput.Text = .Btn_UnitPricingInput
            btnPayment.Text = .Btn_UPPayment
            btnReOpenUP.Text = .Btn_ReOpen
            BtnCloseFund.Text = .Btn_CloseFund2
            btnPriceChange.Text = .Btn_PriceChange
            BtnChangeDate.Text = .Btn_ChangeDate
            BtnUpdDormant.Text = .Btn_UpdDormant
            btnEODLock.Text = .Btn_CycleLock
            btnMultiClassSDF.Text = .Btn_MultiClassSDF
            btnUPJournalSDF.Text = .Btn_UPJournalSDF

            'Group Text
            grpUnitPricing.Text = .Hdr_ProcessUnitPricing
            GridBand1.Caption = .Hdr_UnitPricingTrn
            btnUPMCCur.Text = .Hdr_MultiClassCur
            btnFundIncDist.Text = .Btn_FundIncDist

            'Checkbox 
            CheckForeign.Text = .Str_Foreign
            CheckAllFunds.Text = .Str_AllFunds
            CheckAll.Text = .Str_CheckAll

            'Radio Button
            RadioGrpCloseFlag.Properties.Items(0).Description = .Str_All
            RadioGrpCloseFlag.Properties.Items(1).Description = .Str_NotClose
            RadioGrpCloseFlag.Properties.Items(2).Description = .Str_Closed

            'ToolTip
            cboPricingMode.SuperTip = ModClientUtility.GetSuperTips(.Stt_PricingMode, .Stc_PricingMode)
            CmbFundCycle.SuperTip = ModClientUtility.GetSuperTips(.Stt_FundCycle, .Stc_FundCycle)
            CmbFundGrp.SuperTip = ModClientUtility.GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            DateEditPricingDate.SuperTip = ModClientUtility.GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            CheckForeign.SuperTip = ModClientUtility.GetSuperTips(.Stt_ListForeign, .Stc_ListAllForeignFund)
            CheckAllFunds.SuperTip = ModClientUtility.GetSuperTips(.Stt_ListAllFunds, .Stc_ListAllFunds)
            CheckAll.SuperTip = ModClientUtility.GetSuperTips(.Stt_CheckAllFunds, .Stc_CheckAllFundsListed)
            RadioGrpCloseFlag.SuperTip = ModClientUtility.GetSuperTips(.Stt_FilterByUPStatus, .Stc_FilterByUPStatus)
            BtnShow.SuperTip = ModClientUtility.GetSuperTips(.Stt_Show, .Stc_Show)
            BtnGenerate.SuperTip = ModClientUtility.GetSuperTips(.Stt_GenerateUP, .Stc_GenerateUP)
            btnInput.SuperTip = ModClientUtility.GetSuperTips(.Stt_UnitPricingInput, .Stc_UnitPricingInput)
            btnPayment.SuperTip = ModClientUtility.GetSuperTips(.Stt_UPPayment, .Stc_UPPayment)
            btnReOpenUP.SuperTip = ModClientUtility.GetSuperTips(.Stt_ReOpenUP, .Stc_ReOpenUP)
            BtnCloseFund.SuperTip = ModClientUtility.GetSuperTips(.Stt_CloseFund, .Stc_CloseFund)
            btnPriceChange.SuperTip = ModClientUtility.GetSuperTips(.Stt_PriceChange, .Stc_PriceChangeReportEmail)
            BtnChangeDate.SuperTip = ModClientUtility.GetSuperTips(.Stt_ChangeDate, .Stc_ChangeDate)
            BtnUpdDormant.SuperTip = ModClientUtility.GetSuperTips(.Stt_UpdateDormant, .Stc_UpdateDormant)
            btnEODLock.SuperTip = ModClientUtility.GetSuperTips(.Stt_EODLock, .Stc_EODLock)
            btnMultiClassSDF.SuperTip = ModClientUtility.GetSuperTips(.Stt_UPMultiClassSDF, .Stc_UPMultiClassSDF)
            btnUPJournalSDF.SuperTip = ModClientUtility.GetSuperTips(.Btn_UPJournalSDF, .Stc_SetUPJournalGLCode)
            btnUPMCCur.SuperTip = ModClientUtility.GetSuperTips(.Hdr_MultiClassCur, .Stc_MultiClassCurUnitRatio)
            ' Uses literal English strings rather than MYLanguage entries, so this tooltip does
            ' not change with the selected language.
            btnFundIncDist.SuperTip = ModClientUtility.GetSuperTips("Port. Fund Income Distribution", "Set up Income Distribution for Portfolio Fund")

        End With
    End Sub

    ''' <summary>
    ''' Dispatches on the upper-cased control name, and only CMBFUNDGRP is handled; any other lookup
    ''' passes through unchanged. The fund list is filtered with the current sMCType, so it follows
    ''' the pricing mode last applied. For example, after mode 4 the filter reads "UPMultiClassType
    ''' IN (1)". v_sKey is Nothing from the dropdown button and the typed text from ProcessNewValue.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDGRP"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey,
                                                  "UPMultiClassType IN " & sMCType)
            End Select
        Catch ex As Exception
            ' HandleException returns whether the policy wants the error rethrown. A bare Throw
            ' keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' sender is typed Object, so ShowPopup and EditValue are late-bound calls resolved at run
    ''' time. The lookup is reloaded before the popup opens so its list reflects the current
    ''' sMCType.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                'Send Load message to view to check if need to refresh the value 
                Call LoadCMB(sender)
                'Show the pop up 
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                'Do not really delete, rather set to empty value (to avoid invalid value selected from other form)
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
            Else
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Comparing a string to Nothing in VB treats Nothing as an empty string, so empty text skips
    ''' the reload. Non-empty text is passed as the key to LoadCMB before the popup reopens.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            'Check if we want to add new value
            If sender.Text <> Nothing Then
                'Send Add New Message To View, Pass the sender
                LoadCMB(sender, sender.text)
                'Show Popup
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbFundCycle_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFundCycle.EditValueChanged
        Try
            ' Uses the cycle's item index as the first argument for the business date. When this
            ' changes the date, DateEditPricingDate_EditValueChanged fires and refills the grid.
            DateEditPricingDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(CmbFundCycle.ItemIndex, 0)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CheckAll_EditValueChanged(sender As Object, e As EventArgs) Handles CheckAll.EditValueChanged
        Dim i As Integer
        ' Indexes 4 to 7 are the modes in which cboPricingMode_EditValueChanged shows
        ' gvMultiClass. There, selection is row selection rather than a check column. EditValue is
        ' compared to True, so an unset or indeterminate value takes the unselect or uncheck
        ' branch.
        Select Case cboPricingMode.SelectedIndex
            Case 4, 5, 6, 7
                ' Clearing bSelect before each row makes that row's SelectionChanged skip its
                ' toggle of the focused row.
                For i = 0 To gvMultiClass.RowCount - 1
                    bSelect = False
                    If CheckAll.EditValue = True Then
                        gvMultiClass.SelectRow(i)
                    Else
                        gvMultiClass.UnselectRow(i)
                    End If
                Next
                ' Restored after the loop so that later user clicks on gvMultiClass toggle the
                ' focused row again.
                bSelect = True
            Case Else
                If CheckAll.EditValue = True Then
                    ' Writes the chkSelect field of each row handle from 0 to RowCount - 1. Each
                    ' call goes through the view, so the view's cell change events apply.
                    For i = 0 To BandedGridView1.RowCount - 1
                        BandedGridView1.SetRowCellValue(i, "chkSelect", True)
                    Next
                Else
                    For i = 0 To BandedGridView1.RowCount - 1
                        BandedGridView1.SetRowCellValue(i, "chkSelect", False)
                    Next
                End If
        End Select

    End Sub

    Private Sub RadioGrpCloseFlag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGrpCloseFlag.SelectedIndexChanged, RadioGrpUTFlag.SelectedIndexChanged, RadioGrpUPType.SelectedIndexChanged
        ' All three radio groups re-run the full mode setup, which ends in FillGrid. A filter
        ' change therefore refreshes through the same path as a mode change.
        cboPricingMode_EditValueChanged(sender, e)
    End Sub

    Private Sub DateEditPricingDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateEditPricingDate.EditValueChanged
        ' Reloads the grid for the new date. Programmatic date changes, such as those made by the
        ' fund cycle and mode handlers, also arrive here.
        FillGrid(DateEditPricingDate.DateTime)
    End Sub

    Private Sub CheckAllFunds_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllFunds.EditValueChanged
        ' When the box was checked, the mode handler's CheckAllFunds.Checked = False lands here.
        ' The fund group is then cleared and FillGrid runs once before the mode's own FillGrid
        ' call.
        If CheckAllFunds.Checked Then
            ' Selects the "ALLFUNDS" entry through SetMyValue. Unchecking clears the group to an
            ' empty string, just as the lookup's Delete button does.
            CmbFundGrp.SetMyValue("ALLFUNDS")
        Else
            CmbFundGrp.EditValue = ""
        End If
        FillGrid(DateEditPricingDate.DateTime)
    End Sub

    Private Sub BtnPrintUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dValDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' The company setting and the file name are joined directly, so the configured path
            ' must end with a directory separator.
            Dim StringPath = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "crUPPublishPriceStandard.rpt"
            ' Builds a semicolon-separated parameter string of user id, company id and business
            ' date. The date is formatted with the default culture of the current thread.
            Dim sRecordSelectionFormula As String = String.Format("{0};{1};{2}",
                                                                  SecurityManager.CurrentUser.U_ID,
                                                                   g_CurrentCompanyID,
                                                                  dValDate)
            ViewReport(sRecordSelectionFormula, StringPath, Me.Controls)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnChangeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChangeDate.Click
        Try
            ' Opens modal, so this control waits until the dialog closes. The grid is not refilled
            ' afterwards; changes show after Show or another refill.
            Dim oFrmChangeValDate As FormUnitPricingChangeValDate = New FormUnitPricingChangeValDate()
            oFrmChangeValDate.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CheckForeign_EditValueChanged(sender As Object, e As EventArgs) Handles CheckForeign.EditValueChanged
        FillGrid(DateEditPricingDate.DateTime)
    End Sub

    Private Sub btnPriceChange_Click(sender As Object, e As EventArgs) Handles btnPriceChange.Click

        Try
            ' Modal dialog, as in BtnChangeDate_Click, with no grid refresh when it closes.
            Dim oFrmChangeValDate As FormUnitPricingDateInput = New FormUnitPricingDateInput()
            oFrmChangeValDate.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnUpdDormant_Click(sender As Object, e As EventArgs) Handles BtnUpdDormant.Click
        Try
            Dim oFrmDormantInput As FormUnitPricingDormant = New FormUnitPricingDormant()
            oFrmDormantInput.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnEODLock_Click(sender As Object, e As EventArgs) Handles btnEODLock.Click
        Try
            Dim oFrmEODLock As FormUnitPricingEODLockCtrl = New FormUnitPricingEODLockCtrl()
            oFrmEODLock.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnMultiClassSDF_Click(sender As Object, e As EventArgs) Handles btnMultiClassSDF.Click
        Try
            Dim oFrmMultiSDF As FormUnitPricingMultiClassSdf = New FormUnitPricingMultiClassSdf()
            oFrmMultiSDF.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnJournalSDF_Click(sender As Object, e As EventArgs) Handles btnUPJournalSDF.Click
        Try
            Dim oFrmJournalSDF As FormUnitPricingJournalSdf = New FormUnitPricingJournalSdf()
            oFrmJournalSDF.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' When bSelect is True and the focused row has a fund code, bSelect is cleared and the focused
    ''' row's selection is toggled. The toggle raises SelectionChanged again. That nested call finds
    ''' bSelect False and does nothing. Exit Sub still passes through Finally, so bSelect ends True
    ''' whichever branch ran.
    ''' </summary>
    Private Sub gvMultiClass_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles gvMultiClass.SelectionChanged
        'dont allow base class to edit multi class select.
        Try
            ' And does not short-circuit, so both the cell read and the flag check run every time.
            ' The toggle happens only when both are true.
            If CStr(gvMultiClass.GetFocusedRowCellValue(gccMCFundCode)) IsNot Nothing And bSelect Then
                bSelect = False
                If gvMultiClass.IsRowSelected(gvMultiClass.FocusedRowHandle) Then
                    gvMultiClass.UnselectRow(gvMultiClass.FocusedRowHandle)
                Else
                    gvMultiClass.SelectRow(gvMultiClass.FocusedRowHandle)
                End If
                Exit Sub
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            bSelect = True
        End Try
    End Sub

    Private Sub btnPubMCCur_Click(sender As Object, e As EventArgs) Handles btnUPMCCur.Click
        Try
            Dim ofrmPubMCCur As FormUnitPricingMultiClassCur = New FormUnitPricingMultiClassCur()
            ofrmPubMCCur.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Modes 0 and Else pin the date to the business date and lock it. Modes 1, 3 and 4 to 7 leave
    ''' the date editable and call SetPriceMode(True). Modes 3, 5 and 7 also clear the fund group
    ''' and disable all-funds. Each case calls FillGrid before the main view is switched at the end.
    ''' </summary>
    Private Sub cboPricingMode_EditValueChanged(sender As Object, e As EventArgs) Handles cboPricingMode.EditValueChanged
        Try
            Select Case cboPricingMode.SelectedIndex
                Case 0
                    RadioGrpCloseFlag.Enabled = False
                    RadioGrpUTFlag.Enabled = True
                    RadioGrpUPType.Enabled = False
                    DateEditPricingDate.Enabled = False
                    DateEditPricingDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(CmbFundCycle.ItemIndex, 0)
                    SetPriceMode(False)
                    CmbFundCycle.Enabled = False
                    CmbFundGrp.Enabled = False
                    CheckAllFunds.Checked = False
                    View = BandedGridView1
                    sMCType = "(0,3,4)"
                    FillGrid(DateEditPricingDate.DateTime)
                Case 1
                    RadioGrpCloseFlag.Enabled = False
                    RadioGrpUTFlag.Enabled = True
                    RadioGrpUPType.Enabled = False
                    DateEditPricingDate.Enabled = True
                    SetPriceMode(True)
                    CmbFundCycle.Enabled = False
                    CmbFundGrp.Enabled = False
                    CheckAllFunds.Checked = False
                    CheckAllFunds.Enabled = True
                    View = BandedGridView1
                    sMCType = "(0,3,4)"
                    FillGrid(DateEditPricingDate.DateTime)
                ' The only mode that enables all three radio groups and BtnShow. It sets neither
                ' View nor sMCType, so it keeps whatever grid and multi-class filter the previous
                ' mode left.
                Case 2
                    RadioGrpCloseFlag.Enabled = True
                    RadioGrpUTFlag.Enabled = True
                    RadioGrpUPType.Enabled = True
                    DateEditPricingDate.Enabled = True
                    SetPriceMode(False)
                    BtnShow.Enabled = True
                    CmbFundCycle.Enabled = True
                    CmbFundGrp.Enabled = True
                    CheckAllFunds.Enabled = True
                    FillGrid(DateEditPricingDate.DateTime)
                Case 3
                    RadioGrpCloseFlag.Enabled = False
                    RadioGrpUTFlag.Enabled = False
                    RadioGrpUPType.Enabled = False
                    DateEditPricingDate.Enabled = True
                    SetPriceMode(True)
                    CmbFundCycle.Enabled = True
                    CmbFundGrp.Enabled = True
                    CheckAllFunds.Checked = False
                    CheckAllFunds.Enabled = False
                    CmbFundGrp.EditValue = ""
                    View = BandedGridView1
                    sMCType = "(0,3,4)"
                    FillGrid(DateEditPricingDate.DateTime)
                Case 4, 6
                    RadioGrpCloseFlag.Enabled = False
                    RadioGrpUTFlag.Enabled = False
                    RadioGrpUPType.Enabled = False
                    DateEditPricingDate.Enabled = True
                    SetPriceMode(True)
                    CmbFundCycle.Enabled = True
                    CmbFundGrp.Enabled = False
                    CheckAllFunds.Checked = False
                    CheckAllFunds.Enabled = True
                    View = gvMultiClass
                    ' Mode 4 gives "(1)" and mode 6 gives "(4)", and both show gvMultiClass. IIf
                    ' evaluates both branches, which is harmless here because both are constants.
                    sMCType = IIf(cboPricingMode.SelectedIndex = 4, "(1)", "(4)")
                    FillGrid(DateEditPricingDate.DateTime)
                Case 5, 7
                    RadioGrpCloseFlag.Enabled = False
                    RadioGrpUTFlag.Enabled = False
                    RadioGrpUPType.Enabled = False
                    DateEditPricingDate.Enabled = True
                    SetPriceMode(True)
                    CmbFundCycle.Enabled = True
                    CmbFundGrp.Enabled = True
                    CheckAllFunds.Checked = False
                    CheckAllFunds.Enabled = False
                    CmbFundGrp.EditValue = ""
                    View = gvMultiClass
                    ' Same mapping as above: mode 5 gives "(1)" and mode 7 gives "(4)". Unlike
                    ' modes 4 and 6, the fund group stays selectable.
                    sMCType = IIf(cboPricingMode.SelectedIndex = 5, "(1)", "(4)")
                    FillGrid(DateEditPricingDate.DateTime)
                Case Else
                    RadioGrpCloseFlag.Enabled = False
                    RadioGrpUTFlag.Enabled = False
                    RadioGrpUPType.Enabled = False
                    DateEditPricingDate.Enabled = False
                    DateEditPricingDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(CmbFundCycle.ItemIndex, 0)
                    SetPriceMode(False)
                    CmbFundCycle.Enabled = False
                    CmbFundGrp.Enabled = False
                    CheckAllFunds.Checked = False
                    CheckAllFunds.Enabled = True
                    View = BandedGridView1
                    ' The fallback mode drops 4 from the list, unlike modes 0, 1 and 3, which use
                    ' "(0,3,4)".
                    sMCType = "(0,3)"
                    FillGrid(DateEditPricingDate.DateTime)
            End Select
            ' Runs after FillGrid. For example, switching from mode 0 to 4 sets View to
            ' gvMultiClass and sMCType to "(1)", refills, and only then makes gvMultiClass the
            ' main view.
            GridMain.MainView = View
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnShow_Click(sender As Object, e As EventArgs) Handles BtnShow.Click
        Try
            ' Refills with whatever date and filters are set. This is the explicit refresh after a
            ' modal dialog closes.
            FillGrid(DateEditPricingDate.DateTime)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
