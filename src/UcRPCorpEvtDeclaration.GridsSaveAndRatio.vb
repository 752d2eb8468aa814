' Lets users set up a corporate-event declaration: an entitlement-stock lookup, two banded grids
' (current positions and projected post-event results), a combined Edit/Save button, and the bonus
' ratio computed from unit fields. Editing a unit field picks a ratio method in RadioGroupRatio.
' Validating that field calls CalRatio, which writes txtRatio and sets bSaveRefreshGrid. On Save,
' a live-mode save first reloads both grids if that flag is set. It then saves the declaration,
' sends the after-event grid table to TransactionService and records bonus freeze units row by
' row. The shared fields bLiveMode, bSaveRefreshGrid, sEvtID, sTmpEvtID and iByGrossProceed tie
' these steps together.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_Transaction
Imports FendarenServiceRef.RS_SDFEquity
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef.RS_ProductsMst

Partial Public Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Runs when typed text is not in the lookup list. It queries securities on the chosen exchange
    ''' that match the typed text, rebinds the lookup and opens the popup. Empty text or an empty
    ''' result leaves the current list and columns untouched.
    ''' </summary>
    Private Sub CmbEntStockCode_ProcessNewValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbEntStockCode.ProcessNewValue
        Try
            ' The security query is filtered by exchange, so without one there is nothing to
            ' search. Focus moves to the exchange box so the user can fill it.
            If (CmbExchange.Text = "") Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectExchange, MYLanguage.Str_ExchangeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                CmbExchange.Focus()
                Exit Sub
            End If
            If (CmbEntStockCode.Text <> "") Then
                Dim dt As DsSDFEquity.v_aaEqtSecPdfDataTable
                dt = SDFEquityService.GetEqtSecurityListByExchangeByLookup(CmbExchange.Text, CmbEntStockCode.Text)
                If (dt.Rows.Count > 0) Then
                    ' Columns are cleared first because this handler can run many times, and
                    ' adding without clearing would stack duplicate columns.
                    CmbEntStockCode.Properties.Columns.Clear()
                    CmbEntStockCode.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 100, MYLanguage.Str_StockCode))
                    CmbEntStockCode.Properties.Columns.Add(New LookUpColumnInfo("StockName", 250, MYLanguage.Str_StockName))
                    ' qStockCode is both display and value, so the edit text and EditValue hold
                    ' the same code that later code reads through CmbEntStockCode.Text.
                    CmbEntStockCode.Properties.DisplayMember = "qStockCode"
                    CmbEntStockCode.Properties.ValueMember = "qStockCode"
                    CmbEntStockCode.Properties.DataSource = dt
                    BestFitColumns(CmbEntStockCode)

                    CmbEntStockCode.ShowPopup()
                End If
            End If
        Catch ex As Exception
            ' HandleException returns True when the policy wants the exception rethrown; otherwise
            ' it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Fills the current-holdings grid for the stock and entitlement stock. The holding date
    ''' depends on the hold-basis choice, and the band caption shows that date. Index 0 uses the
    ''' last business date on or before the ex-date (labelled T-1). Any other index uses GetWeekDay
    ''' of the ex-date.
    ''' </summary>
    Private Sub LoadCurCorpGrid()
        Dim dt As RS_Transaction.DsProGenBo.pBoAAAPositionMstHstSelectCurCorpDataTable
        Try
            dt = New RS_Transaction.DsProGenBo.pBoAAAPositionMstHstSelectCurCorpDataTable
            Dim bGetCurCorp As Boolean
            Dim dtExDate_CurCorpGrid As Date
            If cboHoldBasis.SelectedIndex = 0 Then
                bGetCurCorp = False
                dtExDate_CurCorpGrid = UtilityService.GetLstBizDateByDate(dtExDate.Text)
                BandedGridView1.Bands.Item(0).Caption = MYLanguage.Str_CurrentCorpEvent & dtExDate_CurCorpGrid & MYLanguage.Str_TMinus1Brac
            Else
                bGetCurCorp = False
                dtExDate_CurCorpGrid = UtilityService.GetWeekDay(dtExDate.Text, 0)
                BandedGridView1.Bands.Item(0).Caption = MYLanguage.Str_CurrentCorpEvent & dtExDate_CurCorpGrid & MYLanguage.Str_THoldingBrac
                ' Only in the non-zero basis, and only when the computed date equals the current
                ' back-office business date, is the current-position flag set. The date is then
                ' replaced with 1/1/3000 before the service call.
                If dtExDate_CurCorpGrid = UtilityService.GetBoBizDate(0, 0) Then
                    bGetCurCorp = True
                    dtExDate_CurCorpGrid = CDate("1/1/3000")
                End If
            End If
            dt = TransactionService.GetCurEqtCorpList(bGetCurCorp, dtExDate_CurCorpGrid, CmbStock.Text, CmbEntStockCode.Text)
            ' The focused handle is taken before the DataSource swap and restored afterwards, so
            ' the user stays on the same row index after a reload. Negative handles (no row or a
            ' group row) are not restored.
            Dim rwHandle As Integer = BandedGridView1.FocusedRowHandle
            GridControlCurrent.DataSource = dt
            If rwHandle >= 0 Then
                BandedGridView1.FocusedRowHandle = rwHandle
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the after-event grid from every parameter on the form, letting TransactionService
    ''' compute the projected rows. Values are read through implicit conversions from text, so a
    ''' blank or non-numeric field throws. The Catch here shows the message directly instead of
    ''' using the exception policy.
    ''' </summary>
    Private Sub LoadAfterCorpGrid()
        Try
            Dim sStockCode, sEntStockCode, sOrgCode As String
            sOrgCode = CmbTranCode.Text
            Dim dExDate As Date
            Dim d_ExePrice As Double = 0
            Dim dRatio As Decimal = 0
            Dim dDivRate As Double = 0
            Dim dTEDivRate As Double = 0
            Dim dTaxRate As Double = 0
            Dim dOthFeeRate As Double = 0
            Dim d_ReinvestPrice As Double = 0
            sStockCode = CmbStock.Text
            sEntStockCode = CmbEntStockCode.Text
            dExDate = dtExDate.Text

            d_ExePrice = txtExePrice.Text
            dRatio = txtRatio.Text
            dDivRate = txtDividendRate.Text
            dTEDivRate = txtTEDividendRate.Text
            dTaxRate = txtTax.EditValue
            dOthFeeRate = txtOthDivFeeRate.EditValue
            d_ReinvestPrice = txtReinvestPrice.Text
            Dim dtAccartualDate As Date = dtAccDate.DateTime.ToString
            Dim Curr As String = CmbCurr.Text
            Dim rwHandle As Integer = BandedGridViewAfCorp.FocusedRowHandle
            ' For SD and SI an empty currency ends the method before the grid is rebound.
            ' Comparing a String to Nothing with = is also True for "", so an empty combo counts
            ' here.
            If (sOrgCode = "SD" Or sOrgCode = "SI") AndAlso Curr = Nothing Then
                Exit Sub
            End If


            ' The rounding, rounding-option and hold-basis combos are passed as their selected
            ' indexes, so reordering their items changes what the service receives.
            GridControlCorp.DataSource = TransactionService.GetAfterCorpEvtList(sStockCode, sEntStockCode, sOrgCode, dExDate, d_ExePrice, dRatio,
            dDivRate, dTEDivRate, dTaxRate, cboRoundingDecPoint.SelectedIndex, cboRoundingOpt.SelectedIndex, cboHoldBasis.SelectedIndex, bLiveMode, dOthFeeRate, d_ReinvestPrice, dtReinvestmentDate.DateTime, dtAccartualDate, Curr, iByGrossProceed)


            ' The freeze checkbox column is shown only for SR and SB in live mode. Those are the
            ' only events whose ticked rows the save loop turns into freeze records.
            If (sOrgCode = "SR" Or sOrgCode = "SB") And bLiveMode Then
                gcAfCorpFreezeChecker.Visible = True
            Else
                gcAfCorpFreezeChecker.Visible = False
            End If

            If rwHandle >= 0 Then
                BandedGridViewAfCorp.FocusedRowHandle = rwHandle
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Sits outside the Try, so columns are re-fitted even after an error has been shown.
        BandedGridViewAfCorp.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Loads the current grid before the after-event grid. LoadAfterCorpGrid handles its own
    ''' errors, so this Catch only ever sees rethrown exceptions from LoadCurCorpGrid.
    ''' </summary>
    Private Sub LoadGridDetail()
        Try
            LoadCurCorpGrid()
            LoadAfterCorpGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

    ''' <summary>
    ''' One button serves two modes, chosen by its caption. If it reads Save, inputs are validated
    ''' and the event is saved as a declaration or, in live mode, posted from the grid. Otherwise
    ''' the form enters edit mode and the caption switches to Save.
    ''' </summary>
    Private Sub BtnCorpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCorpSave.Click
        Dim sCorpEvt As String
        Try
            sCorpEvt = CmbTranCode.Text
            ' A blank currency is filled from the stock before any check, so later steps and the
            ' service calls see a currency.
            If (CmbStock.Text <> "" AndAlso CmbCurr.Text = "") Then
                CmbCurr.Text = UtilityService.GetStockCurrency(CmbStock.Text)

            End If

            If BtnCorpSave.Text = MYLanguage.Btn_Save Then
                ' These five event codes are the ones that require a ratio. SR additionally
                ' requires an entitlement stock code.
                If sCorpEvt = "SM" Or sCorpEvt = "SB" Or sCorpEvt = "SL" Or sCorpEvt = "SR" Or sCorpEvt = "SO" Then
                    If sCorpEvt = "SR" And CmbEntStockCode.Text = "" Then
                        MsgBox(MYLanguage.Str_MissRightStockCode, MsgBoxStyle.Exclamation, MYLanguage.Str_RatioError)
                        Exit Sub
                    End If

                    ' CDbl on blank or non-numeric text throws, and the outer Catch handles it.
                    If CDbl(txtRatio.Text) = 0 Then
                        MsgBox(MYLanguage.Str_UnableSaveRatio0, MsgBoxStyle.Exclamation, MYLanguage.Str_RatioError)
                        Exit Sub
                    End If
                End If
                ' Apart from SU and SC, a positive dividend rate with zero tax is refused unless
                ' the allow-zero-tax box is ticked.
                If (CmbTranCode.EditValue <> "SU" And CmbTranCode.EditValue <> "SC") AndAlso CDbl(txtDividendRate.Text) > 0 And CDbl(txtTax.EditValue) = 0 And ChkAllow0Tax.CheckState = CheckState.Unchecked Then
                    MsgBox(MYLanguage.Str_PlsProvideTaxRate, MsgBoxStyle.Exclamation, MYLanguage.Str_RatioError)
                    Exit Sub
                End If
                ' A changed ratio sets bSaveRefreshGrid, so in live mode the grids are recomputed
                ' before saving. The posted grid then matches the current ratio rather than a
                ' stale one.
                Select Case bSaveRefreshGrid
                    Case True
                        If bLiveMode Then LoadGridDetail()
                End Select

                ' Declare mode stops after SaveCorpEvtDec and resets the control. Live mode goes
                ' on to post the grid only if that save returns True.
                If bLiveMode = False Then
                    If SaveCorpEvtDec("Declare") Then InitUserControl(False)
                Else
                    If SaveCorpEvtDec("Live") Then
                        Dim GridRwCount As Integer
                        Dim RecSaved As Integer
                        Dim DeyDivRate As Double

                        Dim dtGrid As DataTable
                        Dim sTempCustodyCode, sMsgError As String
                        Dim HoldBasisIndex As Integer = 0
                        DeyDivRate = 0
                        dtGrid = New DataTable
                        Dim Trxtype As String = CmbTranCode.Text
                        Dim sAFCorpAccPostDate As Date = dtAccDate.DateTime
                        sTempCustodyCode = CmbStock.Text
                        Dim sAFCorpEntStock As String = CmbEntStockCode.Text
                        ' This is the last row index and is used as the loop bound below. An empty
                        ' grid gives -1, so the loop does not run.
                        GridRwCount = BandedGridViewAfCorp.RowCount - 1
                        If dtAccDate.Text = "" Then
                            MsgBox(MYLanguage.Str_AccDateNotFound, MsgBoxStyle.Critical, MYLanguage.Hdr_MissingAccDate)
                            Exit Sub
                        End If
                        ' Both rates are entered as percentages and summed as fractions. For
                        ' example, 5 and 2 give 0.05 + 0.02 = 0.07.
                        DeyDivRate = CDbl(txtDividendRate.Text) / 100 + CDbl(txtTEDividendRate.Text) / 100
                        ' Any non-zero hold-basis index is collapsed to 1 before being sent to the
                        ' service.
                        If cboHoldBasis.SelectedIndex = 0 Then
                            HoldBasisIndex = 0
                        Else
                            HoldBasisIndex = 1
                        End If

                        ' DataView.Table returns the whole underlying table, so rows hidden by a
                        ' grid filter are still passed.
                        dtGrid = CType(BandedGridViewAfCorp.DataSource, DataView).Table

                        ' Returns the number of records saved. sMsgError is read afterwards only
                        ' when nothing was saved.
                        RecSaved = TransactionService.TransferGridViewTable(dtGrid, CmbTranCode.Text, CmbStock.Text, dtExDate.DateTime, dtSettleDate.DateTime, DeyDivRate, MemoEditRemarks.Text.Trim, SecurityManager.CurrentUser.U_ID, dtAccDate.DateTime, CmbEntStockCode.Text, txtEntStockName.Text, txtEntStockDesc.Text, CDbl(txtExePrice.Text), dtMaturityDate.DateTime, HoldBasisIndex, CDbl(txtReinvestPrice.Text), dtReinvestmentDate.DateTime, CmbCurr.Text, sEvtID, iByGrossProceed, sMsgError)
                        If RecSaved > 0 Then
                            MsgBox(RecSaved & " " & MYLanguage.Str_RecordSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RecordSaved)
                            ' The temporary undeclared event is deleted only when its ID is set
                            ' and the stock still matches sStockCode.
                            If sTmpEvtID <> String.Empty AndAlso CmbStock.Text = sStockCode Then TransactionService.DeleteUnDeclareCorpEvt(sTmpEvtID)

                            'save bonus freeze unit
                            For rwCount As Integer = 0 To GridRwCount
                                Dim bChkedFrozen As Boolean = BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpFreezeChecker)
                                ' A freeze is recorded only for SR or SB rows with the freeze box
                                ' ticked and a positive unit value in gcAfCorpTranUFV.
                                If (sCorpEvt = "SR" Or sCorpEvt = "SB") And bChkedFrozen = True And BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpTranUFV) > 0 Then
                                    'AddBonusFreezeTrn
                                    Dim dtAddFreezeUnit As New FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo.aaEqtBonusFreezeUnitTrnDataTable
                                    ' Existing freeze records are found by a master ID of fund
                                    ' code, "*" and stock code; fund F01 and stock ABC give
                                    ' "F01*ABC". A match has this event's units added to its
                                    ' FreezeUnit. No match creates a new row numbered from the
                                    ' "FRZ" run sequence.
                                    dtAddFreezeUnit = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetBonusFreezeTrnByMasterID(BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpFundCode) & "*" & sTempCustodyCode)
                                    Dim drAddFreezeUnit As RS_RadarPortFolio.DsProEqtBo.aaEqtBonusFreezeUnitTrnRow
                                    If dtAddFreezeUnit.Rows.Count > 0 Then
                                        dtAddFreezeUnit.Item(0).FreezeDate = dtExDate.DateTime
                                        Dim dFreezeUnit As Double = Convert.ToDouble(dtAddFreezeUnit.Item(0).FreezeUnit)
                                        dtAddFreezeUnit.Item(0).FreezeUnit = BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpTranUFV) + dFreezeUnit
                                        dtAddFreezeUnit.Item(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                        dtAddFreezeUnit.Item(0).KeyinDate = DateTime.Now
                                    Else
                                        drAddFreezeUnit = dtAddFreezeUnit.NewaaEqtBonusFreezeUnitTrnRow
                                        drAddFreezeUnit.qFreezeID = UtilityService.GetFendarenRunNo("FRZ")
                                        drAddFreezeUnit.MaturityDate = CDate("1-Jan-1990")
                                        drAddFreezeUnit.FreezeDate = dtExDate.DateTime
                                        drAddFreezeUnit.FreezeUnit = BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpTranUFV)
                                        drAddFreezeUnit.qFundCode = BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpFundCode)
                                        drAddFreezeUnit.qStockCode = sTempCustodyCode
                                        drAddFreezeUnit.qMasterID = BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpFundCode) & "*" & sTempCustodyCode
                                        drAddFreezeUnit.KeyInBy = SecurityManager.CurrentUser.U_ID
                                        drAddFreezeUnit.KeyinDate = DateTime.Now
                                        dtAddFreezeUnit.Rows.Add(drAddFreezeUnit)
                                    End If
                                    ' Index 0 is valid in both branches: either the fetched row or
                                    ' the one just added to the empty table.
                                    Dim dtFreezeTrnLog As New RS_RadarPortFolio.DsProEqtBo.aaEqtFreezeTrnLogDataTable
                                    Dim drFreezeTrnLog As RS_RadarPortFolio.DsProEqtBo.aaEqtFreezeTrnLogRow = dtFreezeTrnLog.NewaaEqtFreezeTrnLogRow
                                    drFreezeTrnLog.qFundCode = dtAddFreezeUnit(0).qFundCode
                                    drFreezeTrnLog.qStockCode = dtAddFreezeUnit(0).qStockCode
                                    drFreezeTrnLog.ActionDate = dtAddFreezeUnit(0).FreezeDate
                                    drFreezeTrnLog.KeyinDate = DateTime.Now
                                    drFreezeTrnLog.KeyInBy = SecurityManager.CurrentUser.U_ID
                                    drFreezeTrnLog.FreezeType = "F"
                                    ' The log stores this event's added units alone, negated, not
                                    ' the running total. With 1,000 already frozen and 200 new,
                                    ' FreezeUnit becomes 1,200 and the log gets -200.
                                    drFreezeTrnLog.FreezeUnit = BandedGridViewAfCorp.GetRowCellValue(rwCount, gcAfCorpTranUFV) * -1

                                    dtFreezeTrnLog.Rows.Add(drFreezeTrnLog)

                                    ' Each qualifying row is saved inside the loop with its own
                                    ' pair of calls, freeze units first and then the log.
                                    FendarenServiceRef.FendarenServices.RadarPortFolioService.AddNewBonusFreezeTrn(dtAddFreezeUnit)
                                    FendarenServiceRef.FendarenServices.RadarPortFolioService.Update_aaEqtFreezeTrnLog(dtFreezeTrnLog)
                                End If
                            Next

                            ' The control resets only after a save that recorded rows. A zero
                            ' count leaves the form as it was for correction.
                            InitUserControl(False)

                        Else

                            ' If nothing was saved and no message came back, the method ends
                            ' silently with the form unchanged.
                            If sMsgError <> "" Then
                                MessageBox.Show(sMsgError, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If
                        End If

                    End If
                End If

            Else
                ' Non-Save caption: this press only unlocks editing and turns the button into
                ' Save, so the next press runs the save path.
                EditMode(True)
                TranLock()
                BtnCorpSave.Text = MYLanguage.Btn_Save
                BtnCorpSave.Image = My.Resources.Fendaren_Save
            End If

        Catch ex As Exception
            ' Messages containing "Unable to Get" are shown as a plain stop notice instead of
            ' going through the exception policy.
            If ex.Message.Contains("Unable to Get") Then
                MessageBox.Show(ex.Message, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Asks TransactionService for the ratio, using the method picked by RadioGroupRatio's index
    ''' and the four unit fields. It writes the result to txtRatio and flags the grids for a refresh
    ''' on the next save.
    ''' </summary>
    Private Sub CalRatio()
        Dim decRatio As Decimal
        Try

            decRatio = TransactionService.CalRatio(RadioGroupRatio.SelectedIndex, txtOldUnit.Text,
                                                   txtNewBonusUnit1.Text, txtOldUnit2.Text,
                                                   txtTotalUnit1.Text)

            txtRatio.Text = decRatio
            bSaveRefreshGrid = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each unit field has a Modified handler that picks the ratio method: index 0 for the
    ''' old/new-bonus pair, index 1 for old-unit-2/total, index 2 for a typed ratio. Its Validated
    ''' handler then recalculates. An empty field skips the recalculation.
    ''' </summary>
    Private Sub TxtOldUnit_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit.Validated
        Try
            If txtOldUnit.Text = String.Empty Then Exit Sub
            CalRatio()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtNewBonusUnit1_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewBonusUnit1.Modified
        Try
            RadioGroupRatio.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtNewBonusUnit1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewBonusUnit1.Validated
        Try
            If txtNewBonusUnit1.Text = String.Empty Then Exit Sub

            CalRatio()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtOldUnit2_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit2.Modified
        Try
            RadioGroupRatio.SelectedIndex = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtOldUnit2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit2.Validated
        Try
            If txtOldUnit2.Text = String.Empty Then Exit Sub

            CalRatio()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtTotalUnit1_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalUnit1.Modified
        Try
            RadioGroupRatio.SelectedIndex = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtTotalUnit1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalUnit1.Validated
        Try
            If txtTotalUnit1.Text = String.Empty Then Exit Sub
            CalRatio()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A typed ratio is not recalculated. It only flags the grids for a refresh before the next
    ''' save.
    ''' </summary>
    Private Sub TxtRatio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRatio.Validated
        Try
            If txtRatio.Text = String.Empty Then Exit Sub
            bSaveRefreshGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Typing the ratio directly selects method 2, so a later CalRatio call uses the manual value
    ''' path.
    ''' </summary>
    Private Sub TxtRatio_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRatio.Modified
        Try
            RadioGroupRatio.SelectedIndex = 2
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtOldUnit_Modified(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldUnit.Modified
        Try
            RadioGroupRatio.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
