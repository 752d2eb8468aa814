' Handles the save button of a settlement screen, plus the smaller events around it. In the first
' action it checks end-of-day and cycle-closed settings. It then turns each selected grid row into
' one comma-separated string and sends the whole array to
' ProcessingService.UpdateSettlementTrnbyTrnID, with a second array for forex rows held in
' DTForex. In any other action it reverses the selected rows of the reversal grid one by one. The
' other handlers show or hide backdating inputs, reload lookup lists, and re-date a transaction's
' pay date. They share class fields such as iTtlChecked, iTotal, DTForex and dtBizDate.
Imports FendarenMultilingual.ReportOutlook
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports Ionic.Zip
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports FendarenServiceRef


Partial Public Class UcRPSimpleSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnSaveSett_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveSett.Click

        ' Stays Ok unless one of the backdated or future-date prompts below is cancelled, and only
        ' Ok lets the save go ahead.
        Dim MB_result As MsgBoxResult = MsgBoxResult.Ok


        Try

            ' Because of OrElse, the setting is read a second time, and converted implicitly to
            ' Boolean, only when the first read is not "0". The save is blocked only when neither
            ' test holds.
            If Not (FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0" OrElse FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW")) Then
                XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Index 0 of CmbAction is the settle path; every other index falls to the reversal
            ' branch below.
            If CmbAction.SelectedIndex = 0 Then
                Dim blnBackdated As Boolean = chkBackdated.Checked
                iTotal = 0
                Dim RecordSettle As Integer = 0
                Dim RecordNotSettle As Integer = 0
                ' A VB array bound is the upper index, so this array has iTtlChecked + 1 slots. It
                ' is filled from slot 0 in grid order, so iTtlChecked must cover the number of
                ' selected rows, and slots past iTotal stay Nothing.
                Dim arrDataIn(iTtlChecked) As String
                If cmbPayMode.Text = "" Then
                    MsgBox(MYLanguage.Str_PaymentModeEmpty, MsgBoxStyle.OkOnly, MYLanguage.Str_Error)
                    Exit Sub
                End If
                If iTtlChecked < 1 Then
                    MessageBox.Show(MYLanguage.Str_NoSelectionContent, MYLanguage.Str_NoRecord, MessageBoxButtons.OK)
                    Exit Sub
                End If
                ' When backdating, the user confirms the accounting date. Cancel leaves MB_result
                ' not Ok, so only ChangeControls(True) runs.
                If chkBackdated.Checked Then
                    MB_result = MsgBox(String.Format(MYLanguage.Str_SettleBackDatedCT, dtpAccDate.DateTime.ToShortDateString), vbOKCancel, MYLanguage.Str_SettleBackDated)
                Else
                    'Check future settlement checkbox if present future date
                    If chkFutureSettlement.Checked = False Then
                        ' This scan runs only when neither backdating nor future settlement is
                        ' ticked, and it stops at the first selected row whose PayDate is after
                        ' dtBizDate.
                        Dim blnHasFutureDate As Boolean = False
                        For i As Integer = 0 To GridView1.RowCount - 1
                            If CBool(GridView1.GetRowCellValue(i, "Selection")) AndAlso GridView1.GetRowCellValue(i, "PayDate") > dtBizDate Then
                                blnHasFutureDate = True
                                Exit For
                            End If
                        Next
                        If blnHasFutureDate = True Then
                            MB_result = MsgBox("Future settlement date detected. System will auto accounting by today business date. Are you sure to continue?" & Chr(13) & Chr(10) &
                                               "If you want to settle by future date, please check the Future Settlement before proceed.", vbOKCancel, MYLanguage.Str_SettleBackDated)
                            ' Accepting sets blnBackdated, so the service call below gets True
                            ' together with the current dtpAccDate value, even though chkBackdated
                            ' is unchecked.
                            If MB_result = MsgBoxResult.Ok Then
                                blnBackdated = True
                            End If
                        End If
                    End If

                End If
                If MB_result = MsgBoxResult.Ok Then

                    ShowWaitForm(True)
                    SetWaitFormText("Saving Data", "")

                    ' Every row is visited, not only selected ones, because the cycle check runs
                    ' before the selection test.
                    For i As Integer = 0 To GridView1.RowCount - 1

                        Dim lCycle As Integer = 0
                        ' CSH rows take their cycle from GetCashCycle and all other product types
                        ' from GetCloseCycle. Both are keyed by the row's fund and stock codes.
                        If CmbProductType.Text = "CSH" Then
                            lCycle = FendarenServices.UtilityService.GetCashCycle(GridView1.GetRowCellValue(i, "qFundCode"), GridView1.GetRowCellValue(i, "qStockCode"))
                        Else
                            lCycle = FendarenServices.UtilityService.GetCloseCycle(GridView1.GetRowCellValue(i, "qFundCode"), GridView1.GetRowCellValue(i, "qStockCode"))
                        End If

                        Dim sEODFlag = "EODFlag"
                        ' Cycle 1 reads the "EODFlagDC1" setting and any other cycle reads
                        ' "EODFlag".
                        If lCycle = 1 Then
                            sEODFlag &= "DC1"
                        End If

                        ' One closed cycle on any row aborts the whole save before anything is
                        ' sent. The message shows lCycle + 1, so cycle 1 is reported as "Cycle 2".
                        ' The wait form is hidden first because Exit Sub skips the hide at the end
                        ' of the Try.
                        If FendarenServices.UtilityService.GetCompanySetting(sEODFlag) Then
                            ShowWaitForm(False)
                            MessageBox.Show("Cycle " & lCycle + 1 & " has been closed. Please inform Cycle Administrator if you wish to reopen.", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        If CBool(GridView1.GetRowCellValue(i, "Selection")) Then
                            If CmbProductType.Text = "SBL" Then
                                ' SBL rows are sent as id, net proceeds, adjustment, bank account
                                ' and the literal "SBL". For example, id 1001, net 500, adjustment
                                ' 0 and account A1 give "1001,500,0,A1,SBL".
                                arrDataIn(iTotal) = GridView1.GetRowCellValue(i, "qEventTrxID").ToString & "," & GridView1.GetRowCellValue(i, "SCNetProceed2") & "," & GridView1.GetRowCellValue(i, "Adjustment") & "," & GridView1.GetRowCellValue(i, "qBankAccNo") & ",SBL"
                                iTotal += 1
                            ElseIf CmbProductType.Text = "FRX" Then
                                ' FRX rows join both bank accounts with "~" in the fourth field
                                ' and end with the exchange rate, e.g. "1001,500,0,A1~B2,1.25".
                                arrDataIn(iTotal) = GridView1.GetRowCellValue(i, "qEventTrxID").ToString & "," & GridView1.GetRowCellValue(i, "SCNetProceed2") & "," & GridView1.GetRowCellValue(i, "Adjustment") & "," & GridView1.GetRowCellValue(i, "qBankAccNo") & "~" & GridView1.GetRowCellValue(i, "qBankAccNo2") & "," & GridView1.GetRowCellValue(i, "CurrExchgRate")
                                iTotal += 1
                            Else
                                ' Every other product sends id, net, adjustment, bank account and
                                ' rate. With forex ticked, the SettleAmt of each DTForex row that
                                ' is marked SelectionFX and has the same event id is appended as
                                ' an extra field.
                                arrDataIn(iTotal) = GridView1.GetRowCellValue(i, "qEventTrxID").ToString & "," & GridView1.GetRowCellValue(i, "SCNetProceed2") & "," & GridView1.GetRowCellValue(i, "Adjustment") & "," & GridView1.GetRowCellValue(i, "qBankAccNo") & "," & GridView1.GetRowCellValue(i, "CurrExchgRate")
                                If ChkForex.Checked Then
                                    If Not IsNothing(DTForex) AndAlso DTForex.Rows.Count > 0 Then
                                        For jj As Integer = 0 To DTForex.Rows.Count - 1
                                            If DTForex(jj).Item("SelectionFX").ToString = "True" AndAlso DTForex(jj).Item("qEventTrxID") = GridView1.GetRowCellValue(i, "qEventTrxID").ToString Then
                                                arrDataIn(iTotal) = arrDataIn(iTotal) & "," & DTForex(jj).Item("SettleAmt")
                                            End If
                                        Next
                                    End If
                                End If
                                iTotal += 1
                            End If
                        End If
                    Next

                    Dim RecActSettle As Integer = 0
                    Dim RecActNotSettle As Integer = 0

                    ' All selected rows go to the service in one call. The settled and not-settled
                    ' totals are then taken from the two trailing counter variables.
                    FendarenServices.ProcessingService.UpdateSettlementTrnbyTrnID(arrDataIn, blnBackdated, dtpAccDate.EditValue, cmbPayMode.Text, txtPayRef.Text.ToString, lstRemarks.Text, RecActSettle, RecActNotSettle)
                    chkSelectAll.Checked = False

                    RecordSettle = RecordSettle + RecActSettle
                    RecordNotSettle = RecordNotSettle + RecActNotSettle

                    If ChkForex.Checked Then
                        If Not IsNothing(DTForex) AndAlso DTForex.Rows.Count > 0 Then

                            ' All DTForex rows, not only those marked SelectionFX, are posted here
                            ' under the forex accounting date.
                            FendarenServices.RadarPortFolioService.AddMultiFRXTrn(DTForex, dtpForexAccDate.DateTime)

                            Dim blnForecBackDated As Boolean = False
                            ' The forex settlement counts as backdated only when its own
                            ' accounting date is before dtBizDate, apart from chkBackdated.
                            If dtpForexAccDate.EditValue < dtBizDate Then
                                blnForecBackDated = True
                            End If
                            ' The upper bound is Rows.Count, so the array has one slot more than
                            ' there are forex rows.
                            Dim arrDataIn2(DTForex.Rows.Count) As String

                            For jj_lineNo As Integer = 0 To DTForex.Rows.Count - 1
                                ' Each forex string is master id, negated net, 0, "DF", rate and
                                ' settle amount. The net is rounded to 2 places, turned into text
                                ' and back with CDbl, then negated, so 1234.567 becomes -1234.57.
                                ' Math.Round rounds halves to even by default.
                                arrDataIn2(jj_lineNo) = DTForex(jj_lineNo).Item("qMasterID") & "," & (-CDbl(Math.Round(DTForex(jj_lineNo).Item("SCNetProceed2"), 2).ToString)) & ",0,DF," & DTForex(jj_lineNo).Item("ExchangeRate") & "," & Math.Round(DTForex(jj_lineNo).Item("SettleAmt"), 2)

                            Next
                            Dim RecFXSettle As Integer = 0
                            Dim RecFXNotSettle As Integer = 0
                            ' The forex pass uses the same payment mode and reference as the main
                            ' pass but sends empty remarks. Its counts are added to the same
                            ' totals.
                            FendarenServices.ProcessingService.UpdateSettlementTrnbyTrnID(arrDataIn2, blnForecBackDated, dtpForexAccDate.EditValue, cmbPayMode.Text, txtPayRef.Text.ToString, "", RecFXSettle, RecFXNotSettle)
                            chkSelectAll.Checked = False

                            RecordSettle = RecordSettle + RecFXSettle
                            RecordNotSettle = RecordNotSettle + RecFXNotSettle

                        End If
                    End If

                    ShowWaitForm(False)

                    Dim MBresult As String
                    ' The not-settled line is added only when at least one record failed to
                    ' settle.
                    If RecordNotSettle = 0 Then
                        MBresult = String.Format(MYLanguage.Str_TotalSettledRecords, RecordSettle)
                    Else
                        MBresult = String.Format(MYLanguage.Str_TotalSettledRecords, RecordSettle) & vbNewLine & String.Format(MYLanguage.Str_TotalNotSettledRecords, RecordNotSettle)
                    End If

                    XtraMessageBox.Show(MBresult, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' The grid is reloaded so settled rows drop out. The controls, currency pair,
                    ' counterparty code and exchange rate are then reset for the next batch.
                    LoadUnsettleTrnIntoGrid()

                    ChangeControls(True)
                    cmbCurrPair.SetMyValue("")
                    cmbCPCode.SetMyValue("")
                    CalcExchangeRate.Value = 0
                Else
                    ChangeControls(True)

                End If
            Else

                ' ToTable is called late-bound, so the reversal grid's data source must expose it,
                ' as a DataView does.
                If GridViewReversal.DataSource Is Nothing Then Exit Sub

                Dim dtTemp As DataTable = GridViewReversal.DataSource.ToTable()

                ' Only rows whose Selection column is True are reversed. The filter works on a
                ' copy, so the grid's own view is not filtered.
                dtTemp.DefaultView.RowFilter = "Selection = True"
                Dim dtTempResult As DataTable = dtTemp.DefaultView.ToTable()

                If dtTempResult.Rows.Count < 1 Then

                    MsgBox("No record selected", vbInformation, "No Record")
                    Exit Sub
                End If

                ShowWaitForm(True)
                SetWaitFormText("Reversing...", "")
                ' Each reversal is a separate service call. If one throws, the ones already done
                ' stay reversed and the Catch hides the wait form.
                For i As Integer = 0 To dtTempResult.Rows.Count - 1
                    FendarenServices.RadarPortFolioService.SettReverse(dtTempResult(i)("qSettleID"), Nothing, dtTempResult(i)("RevDate"), dtTempResult(i)("qTrnCode"))
                Next
                ShowWaitForm(False)

                ' The reported count is the number of selected rows, not a count returned by the
                ' service.
                MsgBox("Reversed " & dtTempResult.Rows.Count & " records.", vbInformation, "Reverse Successfully")
                LoadSettlementView()

            End If
            ' This is not reached on the early Exit Sub paths. All but the cycle-closed exit leave
            ' before the wait form is shown, and that exit hides it itself.
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ' The exception handling block returns True when the policy asks for the exception to
            ' be rethrown to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Enables or disables the filter and action controls together. ChkForex is cleared whatever
    ''' the argument is, which drops any forex selection after a save or a cancel.
    ''' </summary>
    Private Sub ChangeControls(ByVal v_bOption As Boolean)
        Try


            dtpSettleDate.Enabled = v_bOption
            CmbProductType.Enabled = v_bOption
            cmbBroker.Enabled = v_bOption
            cmbFundCode.Enabled = v_bOption
            cmbFundGrp.Enabled = v_bOption
            cmbPayMode.Enabled = v_bOption
            cmbStockCode.Enabled = v_bOption
            btnListTran.Enabled = v_bOption
            btnSaveSett.Enabled = v_bOption
            btnRefresh.Enabled = v_bOption
            chkBackdated.Enabled = v_bOption
            cboTran.Enabled = v_bOption
            cboUnitTrust.Enabled = v_bOption
            ChkForex.Checked = False

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Enabled is set late-bound through an Object array. Each listed item must be a control with
    ''' an Enabled property, or the loop throws into the Catch.
    ''' </summary>
    Private Sub SettlementReversalCtrl(ByVal v_bEnable As Boolean)
        Try
            For Each ctrl In New Object() {cmbBroker, cmbFundGrp, cmbPayMode, chkBackdated, cboTran, cboUnitTrust, txtPayRef, lstRemarks}
                ctrl.Enabled = v_bEnable
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkBackdated_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBackdated.CheckedChanged
        Try
            ' Backdating shows the payment reference and remarks inputs and primes the accounting
            ' date from GetBoBizDate(0, 0). Future settlement is hidden and unticked, because the
            ' save handler treats the two as exclusive.
            If chkBackdated.Checked Then
                LblPayRef.Visible = True
                LblRemarks.Visible = True
                txtPayRef.Visible = True
                lstRemarks.Visible = True

                dtpAccDate.Enabled = True
                dtpAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                LabelSettleRisk.Text = MYLanguage.Lbl_SettleRisk
                chkFutureSettlement.Checked = False
                chkFutureSettlement.Visible = False
            Else
                LblPayRef.Visible = False
                LblRemarks.Visible = False
                txtPayRef.Visible = False
                lstRemarks.Visible = False

                dtpAccDate.Enabled = False
                LabelSettleRisk.Text = ""
                ' Future settlement is offered again only when the settle date is after dtBizDate.
                ' Otherwise its visibility is left as it was.
                If dtpSettleDate.EditValue > dtBizDate Then
                    chkFutureSettlement.Checked = False
                    chkFutureSettlement.Visible = True
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbFundCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        ' The dropdown button loads the full list with the "%%" pattern.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            LoadcmbFundCode("%%", "")
        End If
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFundCode.ProcessNewValue
        If cmbFundCode.Text <> "" Then
            ' Typed text that is not in the list reloads the list filtered by that text with the
            ' "Top" option. Empty text is ignored.
            LoadcmbFundCode(cmbFundCode.Text.ToString, "Top")
        End If
    End Sub

    Private Sub cmbStockCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbStockCode.ButtonPressed
        ' Same pattern as the fund code: the dropdown loads all entries, and typed text filters
        ' with "Top".
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            LoadcmbStockCode("%%", "")
        End If
    End Sub

    Private Sub cmbStockCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbStockCode.ProcessNewValue
        If cmbStockCode.Text <> "" Then
            LoadcmbStockCode(cmbStockCode.Text.ToString, "Top")
        End If
    End Sub

    Private Sub cmbFundGrp_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundGrp.ButtonPressed
        ' This event is also handled by ClearCMB, so one button press runs both handlers, each
        ' keyed to a different button kind.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            LoadcmbFundGroup("%%", "")

        End If
    End Sub

    Private Sub cmbFundGrp_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFundGrp.ProcessNewValue
        If cmbFundGrp.Text <> "" Then
            LoadcmbFundGroup(cmbFundGrp.Text.ToString, "Top")
        End If
    End Sub

    Private Sub cmbBroker_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbBroker.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            ' The dropdown loads all brokers; a typed value reloads a filtered list below.
            LoadcmbBroker("%%", "")

        End If
    End Sub

    Private Sub cmbBroker_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbBroker.ProcessNewValue
        If cmbBroker.Text <> "" Then
            LoadcmbBroker(cmbBroker.Text.ToString, "Top")
        End If
    End Sub
    Private Sub cmbCPCode_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbCPCode.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            ' Counterparty codes follow the same full-list and typed-filter pattern as the other
            ' lookups.
            LoadcmbCPCode("%%", "")
        End If
    End Sub
    Private Sub cmbCPCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbCPCode.ProcessNewValue
        If cmbCPCode.Text <> "" Then
            LoadcmbCPCode(cmbCPCode.Text.ToString, "Top")
        End If
    End Sub
    Private Sub cmbPayMode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbPayMode.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            ' Payment modes load fully here. The save handler refuses to run while cmbPayMode is
            ' empty.
            LoadCmbPayMode("%%", "")


        End If
    End Sub

    Private Sub cmbPayMode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbPayMode.ProcessNewValue

        If cmbPayMode.Text <> "" Then
            LoadCmbPayMode(cmbPayMode.Text.ToString, "Top")
        End If
    End Sub

    ''' <summary>
    ''' Only the Glyph button clears the value. edit value is set late-bound on the sender, which is
    ''' cmbFundGrp here.
    ''' </summary>
    Private Sub ClearCMB(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundGrp.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
            sender.editvalue = ""

        End If
    End Sub

    Private Sub RepositoryItemDateEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemDateEdit1.EditValueChanged
        Try
            ' Pops up a message window asking for confirmation
            Dim drFocused = GridView1.GetFocusedDataRow

            ' A pay date before the row's trade date is rejected. The cell is reset to the PayDate
            ' still held in the focused DataRow.
            If CDate(sender.editvalue) < CDate(drFocused("TradeDate")) Then
                MsgBox(MYLanguage.Str_DateAfterTradeDate, vbCritical + vbOKOnly, MYLanguage.Str_InvalidDate)
                GridView1.SetFocusedRowCellValue(gccPayDate, drFocused("PayDate"))
                Exit Sub
            End If

            ' The date is written to the service only after Yes. No also restores the cell from
            ' the row's stored PayDate.
            If MsgBox(MYLanguage.Str_ChangeSettDateContent & CDate(sender.editvalue), vbYesNo, MYLanguage.Str_ChangeSettDate) = vbYes Then
                FendarenServices.RadarPortFolioService.UpdateTranPayDate(drFocused("qEventTrxID").ToString, CDate(sender.editvalue))
                MsgBox(MYLanguage.Str_Done, vbInformation, MYLanguage.Str_DateChanged)
                ' For SBL, maturity interest is rolled again after the pay date changes. The grid
                ' is then reloaded for every product to show the stored values.
                If CmbProductType.Text = "SBL" Then
                    FendarenServices.TransactionService.RollSBLMaturityInterest()
                End If
                LoadUnsettleTrnIntoGrid()
            Else
                GridView1.SetFocusedRowCellValue(gccPayDate, drFocused("PayDate"))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub UcRPSimpleSettlement_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Call Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RepositoryItemCalcEdit1_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles RepositoryItemCalcEdit1.Spin
        Try
            ' Marking the spin as handled stops arrow keys and the mouse wheel from changing
            ' amounts in the grid's calc editor.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
