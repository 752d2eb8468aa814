' Event handlers for an early-maturity entry control: they save the transaction, reset and search
' the form, switch edit type, limit which grid rows can be selected, and recalculate redemption
' figures as the user types. Entering a unit count forces it negative and derives cost pro rata
' from the focused holding row. Net proceed and gain/loss then follow from price, expenses,
' amortization/accretion, income and cost, each rounded to two places away from zero. The edit
' type from rgEditType sets sEditType, which enables one tab page, decides single or multi-row
' selection, and gates extra validation on save. Recalculation runs only while bCalc is True, and
' most handlers pass exceptions to the "PresentationPolicy" handler.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObreRo.MainMdl

Partial Public Class UcRPBNDEarlyMaturity
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' The main validator must pass first. For edit type "D", the valuation-method and
            ' cash-accrual sections are also validated, but only when their checkboxes are ticked,
            ' and any failure leaves without saving.
            If dvpSave.Validate() Then
                If Me.sEditType = "D" AndAlso chkValMethod.Checked Then
                    If Not dvpValMethod.Validate() Then Exit Sub
                End If
                If Me.sEditType = "D" AndAlso chkCashAcrVal.Checked Then
                    If Not dvpCshAcrVal.Validate() Then Exit Sub
                End If
                ' Only a Yes answer sends the after-holdings table and every field value to the
                ' service. CDec and CDbl throw on empty or non-numeric text, which ends in the
                ' Catch block rather than a partial save.
                If MsgBox(MyLanguage.Str_ConfirmSaveMultiPurposeTrn, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Saving") = MsgBoxResult.Yes Then
                    ' Price, exchange rate, both yields and reference price go as Double and the
                    ' money fields as Decimal. The cash-accrual choice is sent as its
                    ' SelectedIndex, whereas the valuation method and counterparty send their
                    ' EditValue.
                    FendarenServiceRef.FendarenServices.RadarPortFolioService.AddMultipurposeTrn(Me.DTHolAft, Me.sEditType, CDate(Me.dtpValDate.EditValue), CDate(Me.dtpAccDate.EditValue),
                                                                                           CDec(Me.txtUnit.Text), CDec(Me.txtExFaceValue.Text), CDbl(Me.txtPrice.Text), CDec(Me.txtCost.Text), CDec(Me.txtPreAcq.Text),
                                                                                           CDec(Me.txtIncome.Text), CDec(Me.txtExpenses.Text), CDec(Me.txtAmortAccre.Text), CDec(Me.txtGains.Text),
                                                                                           Me.chkImpairment.Checked,
                                                                                           CDec(Me.txtSCNetProceed.Text), CDec(Me.txtSCNetProceed.Text),
                                                                                           CDbl(Me.txtExchgRate.Text),
                                                                                           CDbl(Me.txtPurchaseYield.Text), CDbl(Me.txtAmortYTM.Text), CDbl(Me.txtRefPrice.Text),
                                                                                           Me.dtpMaturityDate.EditValue, Me.chkMatDate.Checked,
                                                                                           Me.cmbValMethod.EditValue, Me.chkValMethod.Checked, Me.cmbCshAcrVal.SelectedIndex, Me.chkCashAcrVal.Checked, Me.cmbCPCode.EditValue, Me.lstRemarks.Text, Me.txtVoucherID.Text)
                    MsgBox(MYLanguage.Str_RecordsSaved, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MYLanguage.Hdr_MultiPurposeTrn)
                    ' After a successful save, Init resets the form so the next entry starts
                    ' empty.
                    Init()
                End If
            End If
        Catch ex As Exception
            ' When HandleException returns True the exception is rethrown to the caller; otherwise
            ' it is treated as handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' Resetting is only Init, so the form returns to the same state as after a save.
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' Holdings load only when the filter validator passes, so no half-filled search is
            ' sent.
            If dvpFilter.Validate() Then
                Me.LoadMstHstData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub rgEditType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgEditType.SelectedIndexChanged
        Try
            ' The radio index doubles as the tab index, so the rgEditType items must follow the
            ' same order as the xtcMPEdit tab pages.
            Dim itag As Integer = Me.rgEditType.SelectedIndex
            If Not itag = -1 Then
                ' Every page is disabled and then only the chosen one enabled, so the user can
                ' switch tabs only through the radio group.
                For Each x In Me.xtcMPEdit.TabPages
                    x.pageEnabled = False
                Next
                Me.xtcMPEdit.SelectedTabPageIndex = itag
                Me.xtcMPEdit.TabPages(itag).PageEnabled = True
                ' The item Tag becomes sEditType, which the save and grid-selection handlers read.
                Me.sEditType = Me.rgEditType.Properties.Items(itag).Tag
            End If

            ' Only "D" allows more than one ticked holding row; gvHolBefore_ShowingEditor enforces
            ' this by reading bMultiSelect.
            If itag <> -1 AndAlso Me.rgEditType.Properties.Items(itag).Tag = "D" Then
                bMultiSelect = True
            Else
                bMultiSelect = False
            End If
            ' Rates, values and dates are reset on each switch. The holdings are reloaded only
            ' when both a fund and a stock code are chosen.
            Me.InitRate()
            Me.InitValue(False)
            Me.InitDateNOthers()
            If Me.cmbFundCode.EditValue <> "" And cmbStockCode.EditValue <> "" Then
                Me.LoadMstHstData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvHolBefore_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvHolBefore.CellValueChanged
        Try
            ' Only ticking the Select column acts. Type "V" fetches a rate for the fund currency
            ' against the stock currency at the valuation date, type "R" copies yields and
            ' reference price from the row, and both then call ReCalc.
            If e.Column.FieldName = "Select" Then
                ' A data-source row index, not a row handle, is used because it indexes DTHolBef
                ' directly even when the grid is sorted or filtered.
                Dim idx As Integer = gvHolBefore.GetFocusedDataSourceRowIndex
                Select Case Me.rgEditType.Properties.Items(Me.rgEditType.SelectedIndex).Tag
                    Case "V"
                        Dim FundCur As String = FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency( _
                                    Me.DTHolBef.Item(idx).qFundCode)
                        Dim StockCur As String = FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency( _
                                    Me.DTHolBef.Item(idx).qStockCode)
                        Me.txtExchgRate.Text = FendarenServiceRef.FendarenServices.UtilityService.GetExchangeRate( _
                                    Me.dtpValDate.EditValue, FundCur, StockCur, 1, "T", 3, "", "", _
                                    FendarenServiceRef.FendarenServices.UtilityService.GetFundFXSource(Me.DTHolBef.Item(idx).qFundCode))
                    Case "R"
                        Me.txtPurchaseYield.Text = Me.DTHolBef.Item(idx).PurchaseYTM
                        Me.txtAmortYTM.Text = Me.DTHolBef.Item(idx).AmortYTM
                        Me.txtRefPrice.Text = Me.DTHolBef.Item(idx).fRefPrice
                End Select
                Me.ReCalc()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Price is a percentage of face. For example, unit -1000 at price 98.5 gives 1000 × 0.985 =
    ''' 985.00; Abs makes the sign of unit irrelevant.
    ''' </summary>
    Private Function CalcRedemptionValue(unit As Decimal, price As Decimal) As Decimal
        Return Math.Round((Math.Abs(unit) * (price / 100)), 2, MidpointRounding.AwayFromZero)
    End Function

    Private Function CalcNetProceed(unit As Decimal, price As Decimal,
                                    amortAccre As Decimal, income As Decimal, expenses As Decimal) As Decimal
        ' Continuing the example, expenses 5, amortization 2 and income 10 give 985 - 5 + 2 + 10 =
        ' 992.00.
        Return Math.Round(CalcRedemptionValue(unit, price) - expenses + amortAccre + income, 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Cost is taken as its absolute value because it is carried negative like the units. A cost of
    ''' -950 against 992.00 gives a gain of 42.00.
    ''' </summary>
    Private Function CalcGainLoss(netProceed As Decimal, signedCost As Decimal) As Decimal
        Dim cost = Math.Abs(signedCost)
        Return Math.Round(netProceed - cost, 2, MidpointRounding.AwayFromZero)
    End Function

    Private Sub txt_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit.EditValueChanged,
                                                                               txtPrice.EditValueChanged,
                                                                               txtCost.EditValueChanged,
                                                                               txtExpenses.EditValueChanged,
                                                                               txtIncome.EditValueChanged,
                                                                               txtAmortAccre.EditValueChanged
        Try
            ' bCalc stops these recalculations while the form fills the fields itself.
            If bCalc = True Then
                ' An empty field counts as zero. For units, a lone "-" placed by the focus handler
                ' also counts as zero, but any other non-numeric text makes CDec throw.
                Dim cost As Decimal = If(Me.txtCost.Text = "", 0, CDec(Me.txtCost.Text))
                Dim expenses As Decimal = If(Me.txtExpenses.Text = "", 0, CDec(Me.txtExpenses.Text))
                Dim amortAccre As Decimal = If(Me.txtAmortAccre.Text = "", 0, CDec(Me.txtAmortAccre.Text))
                Dim income As Decimal = If(Me.txtIncome.Text = "", 0, CDec(Me.txtIncome.Text))
                Dim unit As Decimal = If(Me.txtUnit.Text = "" OrElse Me.txtUnit.Text = "-", 0, CDec(Me.txtUnit.Text))
                Dim price As Decimal = If(Me.txtPrice.Text = "", 0, CDec(Me.txtPrice.Text))

                ' A positive unit is flipped to negative; writing Text raises the change handlers
                ' again with the negative value.
                If unit > 0 Then
                    txtUnit.Text = (unit * -1).ToString()
                End If
                ' The result is the same whether unit is still positive here or not, since the
                ' redemption value uses its absolute value.
                Dim netProceed = CalcNetProceed(unit, price, amortAccre, income, expenses)
                txtSCNetProceed.Text = netProceed.ToString("N2")
                Dim gainLoss = CalcGainLoss(netProceed, cost)
                txtGains.Text = gainLoss.ToString("N2")
                ReCalc()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handles txtUnit changes, as does txt_EditValueChanged. The cost it writes raises
    ''' txtCost.EditValueChanged, which then recomputes net proceed and gain from the new cost.
    ''' </summary>
    Private Sub txtUnit_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit.EditValueChanged
        Try
            If bCalc Then
                Dim unit As Decimal = 0
                ' TryParse leaves unit at 0 for text it cannot read, such as the lone "-".
                Decimal.TryParse(txtUnit.Text, unit)

                If unit > 0 Then
                    unit = unit * -1
                    txtUnit.Text = unit.ToString()
                End If

                ' A negative handle means no data row is focused, and the cost then falls back to
                ' zero.
                Dim FocusedRowHandle = Me.gvHolBefore.FocusedRowHandle
                If FocusedRowHandle >= 0 Then
                    ' 0) If there is no selected row, default return
                    Dim costSC As Decimal = 0
                    Dim unitFaceValue As Decimal = 0 ' Current holding unit face value
                    ' A missing cell gives Nothing and an empty DB value gives empty text; both
                    ' fail TryParse and leave the value at 0.
                    Decimal.TryParse(Me.gvHolBefore.GetRowCellValue(FocusedRowHandle, "CostSC")?.ToString(), costSC)
                    Decimal.TryParse(Me.gvHolBefore.GetRowCellValue(FocusedRowHandle, "UnitFaceValue")?.ToString(), unitFaceValue)

                    If unitFaceValue > 0 Then
                        ' For example, CostSC 10000 over UnitFaceValue 1000 gives 10 per unit, so
                        ' unit -200 sets cost to -2000.00, which keeps cost negative like the
                        ' units.
                        Dim unitCost As Decimal = costSC / unitFaceValue ' 1) Cost per unit
                        txtCost.Text = Math.Round(unit * unitCost, 2, MidpointRounding.AwayFromZero) ' 2) Cost = cost per unit x new unit
                    Else
                        txtCost.Text = "0.00" ' # Zero guard
                    End If
                Else
                    txtCost.Text = "0.00" ' # Zero guard
                End If

                ReCalc()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkValMethod.CheckedChanged, chkCashAcrVal.CheckedChanged
        Try
            ' The sender is late-bound, and its Name decides which combo box follows the checkbox
            ' state.
            Dim bEnabled As Boolean = sender.checked
            Select Case UCase(sender.name)
                Case "CHKCASHACRVAL"
                    Me.cmbCshAcrVal.Enabled = bEnabled
                Case "CHKVALMETHOD"
                    Me.cmbValMethod.Enabled = bEnabled
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvHolBefore_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gvHolBefore.ShowingEditor
        Try
            Dim CurGridView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' This counts the rows of DTHolBef whose Select flag is True.
            Dim SelCount As Integer = Me.DTHolBef.Compute("Count(Select)", "Select=True")
            ' In single-select mode with one row already ticked, only that row's box stays
            ' editable so it can be unticked. Editing any other row's box is cancelled with a
            ' message.
            If CurGridView.FocusedColumn.FieldName = "Select" And Not bMultiSelect And SelCount >= 1 Then
                If Me.DTHolBef.Item(gvHolBefore.GetFocusedDataSourceRowIndex).Item("Select") = True Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    MsgBox(MYLanguage.Str_MultiPurposeGridSelectMsg, MsgBoxStyle.ApplicationModal _
                                                               + MsgBoxStyle.OkOnly _
                                                               + MsgBoxStyle.Information, _
                       MYLanguage.Hdr_RecordSelection)
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpValDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValDate.EditValueChanged
        Try
            ' The maturity date may not fall before the valuation date. The accounting date comes
            ' from GetWeekDay on the valuation date when it is on or after dtRollCheckDate, and on
            ' dtRollCheckDate otherwise.
            If Not Me.dtpValDate.EditValue Is Nothing Then
                Me.dtpMaturityDate.Properties.MinValue = Me.dtpValDate.EditValue
                If Me.dtpValDate.EditValue >= Me.dtRollCheckDate Then
                    Me.dtpAccDate.Properties.MinValue = CDate(Me.dtpValDate.EditValue)
                    Me.dtpAccDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(CDate(Me.dtpValDate.EditValue), 0)
                Else
                    Me.dtpAccDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetWeekDay(Me.dtRollCheckDate, 0)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkImpairment_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpairment.CheckedChanged
        Try
            ' Toggling impairment rebuilds the values with the True flag, whereas the edit-type
            ' switch passes False.
            Me.InitValue(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcMP_Paint(sender As Object, e As Windows.Forms.PaintEventArgs) Handles gcMP.Paint

    End Sub

    Private Sub gcHolBefore_Click(sender As Object, e As EventArgs) Handles gcHolBefore.Click

    End Sub

    Private Sub txtUnit_GotFocus(sender As Object, e As EventArgs) Handles txtUnit.GotFocus
        ' An empty field gets a leading "-" on focus, so typed digits start out negative, and the
        ' caret moves after it.
        If String.IsNullOrWhiteSpace(txtUnit.Text) Then
            txtUnit.Text = "-"
            txtUnit.SelectionStart = txtUnit.Text.Length
        End If
    End Sub

    Private Sub txtUnit_TextChanged(sender As Object, e As EventArgs) Handles txtUnit.TextChanged
        ' Text not starting with "-" has every dash removed and one put in front, so "12-3"
        ' becomes "-123" and empty text becomes "-". Setting Text raises this event again, and the
        ' new text passes the check.
        If Not txtUnit.Text.StartsWith("-") Then
            ' Remove all dashes and re-add at start
            txtUnit.Text = "-" & txtUnit.Text.Replace("-", "")
            txtUnit.SelectionStart = txtUnit.Text.Length
        End If
    End Sub

    ''' <summary>
    ''' Ticked, the picker is enabled and seeded from the first after-row or dtBizDate, then copied
    ''' into every after-row. Unticked, each after-row takes back the before-row at the same index,
    ''' which assumes both tables have matching row counts and order.
    ''' </summary>
    Private Sub chkMatDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkMatDate.CheckedChanged
        Try
            If chkMatDate.Checked = True Then
                Me.dtpMaturityDate.Enabled = True
                If DTHolAft.Rows.Count > 0 Then
                    ' Initialize dtpMaturityDate.EditValue from the first row in DTHolAft
                    dtpMaturityDate.EditValue = DTHolAft.Rows(0)("MaturityDate")
                Else
                    ' With no after-rows there is nothing to seed from, so the business date is
                    ' used.
                    dtpMaturityDate.EditValue = dtBizDate
                End If
                For Index = 0 To DTHolAft.Rows.Count - 1
                    ' Setting EditValue above already raises dtpMaturityDate_EditValueChanged,
                    ' which copies the date when the box is ticked. This loop also covers the case
                    ' where the value did not change and no event fired.
                    DTHolAft.Rows(Index)("MaturityDate") = dtpMaturityDate.EditValue
                Next
                gvHolAfter.RefreshData()
            Else
                Me.dtpMaturityDate.Enabled = False
                If DTHolBef.Rows.Count > 0 Then
                    ' Initialize dtpMaturityDate.EditValue from the first row in DTHolBef
                    dtpMaturityDate.EditValue = DTHolBef.Rows(0)("MaturityDate")
                End If
                For Index = 0 To DTHolAft.Rows.Count - 1
                    DTHolAft.Rows(Index)("MaturityDate") = DTHolBef.Rows(Index)("MaturityDate")
                Next
                gvHolAfter.RefreshData()
            End If
        Catch ex As Exception
            ' Unlike the other handlers, errors here are only shown in a message box and are not
            ' passed to the exception policy.
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub dtpMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpMaturityDate.EditValueChanged
        Try
            ' Update grid values when date changes and checkbox is checked
            If chkMatDate.Checked = True Then
                ' While the box is ticked, every after-row follows the picker, and RefreshData
                ' makes the grid show the new dates.
                For Index = 0 To DTHolAft.Rows.Count - 1
                    DTHolAft.Rows(Index)("MaturityDate") = dtpMaturityDate.EditValue
                Next
                gvHolAfter.RefreshData()
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub txtSCNetProceed_EditValueChanged(sender As Object, e As EventArgs) Handles txtSCNetProceed.EditValueChanged

    End Sub
End Class
