' Event handlers for a user control that edits multipurpose transactions against fund and stock
' holdings. The edit-type radio group picks which tab is usable, sets sEditType and decides
' whether the before-holdings grid allows several ticked rows. Edits to amount, rate and date
' editors recompute dependent fields and call ReCalc, but only while bCalc is True. Saving
' validates the form, asks for confirmation, sends DTHolAft and every editor value to the
' portfolio service, then calls Init. Each handler passes exceptions to the "PresentationPolicy"
' exception policy and rethrows only when that policy returns True.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Partial Public Class UcRPMultipurposeTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The valuation-method and cash-accretion validators count only for edit type "D" with their
    ''' checkbox ticked; in every other case that part of the condition is True.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If dvpSave.Validate _
                And IIf(sEditType = "D" And chkValMethod.Checked, dvpValMethod.Validate, True) _
                And IIf(sEditType = "D" And chkCashAcrVal.Checked, dvpCshAcrVal.Validate, True) Then
                If MsgBox(MYLanguage.Str_ConfirmSaveMultiPurposeTrn, vbQuestion + vbYesNo, "Confirm Saving") = vbYes Then

                    ' Arguments are positional, so their order must match the service method's
                    ' parameter list. The cash accretion combo is sent as its SelectedIndex, not
                    ' its edit value.
                    FendarenServices.RadarPortFolioService.AddMultipurposeTrn(DTHolAft, sEditType, dtpValDate.EditValue, dtpAccDate.EditValue,
                                                                           txtUnit.Text, txtExFaceValue.Text, txtPrice.Text, txtCost.Text,
                                                                           txtPreAcq.Text, txtIncome.Text, txtExpenses.Text, txtAmortAccre.Text,
                                                                           txtGains.Text, chkImpairment.Checked, txtSCNetProceed.Text, txtSCNetProceed.Text,
                                                                           txtExchgRate.Text, txtPurchaseYield.Text, txtAmortYTM.Text, txtRefPrice.Text,
                                                                           dtpMaturityDate.EditValue, chkMatDate.Checked, cmbValMethod.EditValue, chkValMethod.Checked,
                                                                           cmbCshAcrVal.SelectedIndex, chkCashAcrVal.Checked, cmbCPCode.EditValue, lstRemarks.Text, txtVoucherID.Text)

                    MsgBox(MYLanguage.Str_RecordsSaved, vbInformation, MYLanguage.Hdr_MultiPurposeTrn)
                    Init()
                End If
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy says so; otherwise the click ends
            ' quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' History data is loaded only after the filter validation provider passes.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            If dvpFilter.Validate Then
                LoadMstHstData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Radio items and tab pages are paired by index, so both must stay in the same order. The Tag
    ''' of the chosen item becomes sEditType.
    ''' </summary>
    Private Sub rgEditType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgEditType.SelectedIndexChanged
        Try
            Dim nIndex As Integer = rgEditType.SelectedIndex
            ' An index of -1 means nothing is selected, so the tabs and sEditType keep their
            ' current state.
            If nIndex <> -1 Then
                For Each X In xtcMPEdit.TabPages
                    X.pageEnabled = False
                Next
                xtcMPEdit.SelectedTabPageIndex = nIndex
                xtcMPEdit.TabPages.Item(nIndex).PageEnabled = True
                sEditType = rgEditType.Properties.Items(nIndex).Tag
            End If
            ' AndAlso keeps Items(-1) from being read when nothing is selected. Only type "D"
            ' turns on multi-row selection.
            If nIndex <> -1 AndAlso rgEditType.Properties.Items(nIndex).Tag = "D" Then
                bMultiSelect = True
            Else
                bMultiSelect = False
            End If
            InitRate()
            InitValue(False)
            InitDateNOthers()
            ' Data is reloaded only when both the fund and stock combos have a non-empty value.
            If Me.cmbFundCode.EditValue <> "" And Me.cmbStockCode.EditValue <> "" Then
                LoadMstHstData()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only changes to the Select checkbox column react. The focused row fills rate fields
    ''' according to the edit type, and ReCalc then runs for every type.
    ''' </summary>
    Private Sub gvHolBefore_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvHolBefore.CellValueChanged
        Try
            If e.Column.FieldName = "Select" Then
                ' A data source row index, not a grid row handle, so it indexes DTHolBef directly
                ' even when the grid is sorted or filtered.
                Dim nIndex As Integer = gvHolBefore.GetFocusedDataSourceRowIndex
                Select Case rgEditType.Properties.Items(rgEditType.SelectedIndex).Tag
                    Case "V"
                        Dim sFundCurr As String
                        Dim sStockCurr As String
                        Dim nFundFXSource As Integer
                        sFundCurr = FendarenServices.UtilityService.GetFundCurrency(DTHolBef.Item(nIndex).qFundCode)
                        sStockCurr = FendarenServices.UtilityService.GetStockCurrency(DTHolBef.Item(nIndex).qStockCode)
                        nFundFXSource = FendarenServices.UtilityService.GetFundFXSource(DTHolBef.Item(nIndex).qFundCode)

                        ' The exchange rate uses the valuation date, the fund and stock currencies
                        ' looked up for this row, and the fund's FX source as the last argument.
                        txtExchgRate.Text = FendarenServices.UtilityService.GetExchangeRate(dtpValDate.EditValue, sFundCurr, sStockCurr, 1, "T", 3, "", "", nFundFXSource)

                    Case "R"
                        ' For type "R", the purchase yield, amortised yield and reference price
                        ' are copied from the selected holding row.
                        txtPurchaseYield.Text = DTHolBef.Item(nIndex).PurchaseYTM
                        txtAmortYTM.Text = DTHolBef.Item(nIndex).AmortYTM
                        txtRefPrice.Text = DTHolBef.Item(nIndex).fRefPrice
                End Select
                ReCalc()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Net proceeds are -cost - expenses + amortisation/accretion - pre-acquisition + income +
    ''' gains, with each term rounded to 2 places away from zero before summing. Example: cost 1000,
    ''' expenses 10, amortisation 5, pre-acquisition 2, income 20 and gains 0 give -987.
    ''' </summary>
    Private Sub txt_EditValueChanged(sender As Object, e As EventArgs) Handles txtCost.EditValueChanged, txtExpenses.EditValueChanged _
        , txtAmortAccre.EditValueChanged, txtIncome.EditValueChanged, txtGains.EditValueChanged, txtExchgRate.EditValueChanged _
        , txtExFaceValue.EditValueChanged, txtPreAcq.EditValueChanged
        Try
            If bCalc Then
                ' Text that CDec cannot convert, such as an empty box, throws and goes to the
                ' exception policy.
                txtSCNetProceed.Text = -Math.Round(CDec(txtCost.Text), 2, MidpointRounding.AwayFromZero) - Math.Round(CDec(txtExpenses.Text), 2, MidpointRounding.AwayFromZero) +
                                        Math.Round(CDec(txtAmortAccre.Text), 2, MidpointRounding.AwayFromZero) - Math.Round(CDec(txtPreAcq.Text), 2, MidpointRounding.AwayFromZero) +
                                        Math.Round(CDec(txtIncome.Text), 2, MidpointRounding.AwayFromZero) + Math.Round(CDec(txtGains.Text), 2, MidpointRounding.AwayFromZero)

                ReCalc()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Cost is units times price, rounded to 2 places. Example: 200 × 1.2345 = 246.9, shown as
    ''' 246.90. Writing txtCost.Text then fires txt_EditValueChanged, which recomputes net proceeds
    ''' as well.
    ''' </summary>
    Private Sub txtCost_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit.EditValueChanged, txtPrice.EditValueChanged
        Try
            If bCalc Then
                txtCost.Text = Math.Round(txtUnit.Text * txtPrice.Text, 2, MidpointRounding.AwayFromZero)
                ReCalc()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The enabled editor is chosen by the sender's Name in upper case, so renaming a checkbox
    ''' stops its editor from toggling.
    ''' </summary>
    Private Sub chkEdit_CheckedChanged(sender As Object, e As EventArgs) Handles chkValMethod.CheckedChanged, chkMatDate.CheckedChanged, chkCashAcrVal.CheckedChanged
        Try
            ' Late-bound access to Checked, so the sender must be a checkbox control.
            Dim bEnabled As Boolean = sender.checked
            Select Case UCase(sender.name)
                Case "CHKMATDATE"
                    dtpMaturityDate.Enabled = bEnabled
                Case "CHKCASHACRVAL"
                    cmbCshAcrVal.Enabled = bEnabled
                Case "CHKVALMETHOD"
                    cmbValMethod.Enabled = bEnabled
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In single-select mode, once a row is ticked, only a ticked row's Select cell can be edited,
    ''' which lets the user untick it. Trying to tick another row is cancelled and a message is
    ''' shown.
    ''' </summary>
    Private Sub gvHolBefore_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gvHolBefore.ShowingEditor
        Try
            Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Compute counts the rows whose Select value is True.
            Dim nCountBefSelected As Integer = (CType(DTHolBef, DataTable).Compute("Count(Select)", "Select=True"))
            If gridView.FocusedColumn.FieldName = "Select" And Not bMultiSelect And nCountBefSelected >= 1 Then
                If DTHolBef(gvHolBefore.GetFocusedDataSourceRowIndex())("Select") = True Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                    MsgBox(MYLanguage.Str_MultiPurposeGridSelectMsg, vbInformation, MYLanguage.Hdr_RecordSelection)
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

    ''' <summary>
    ''' The valuation date becomes the earliest allowed maturity date. The accounting date is then
    ''' taken from GetWeekDay of either the valuation date or dtRollCheckDate, whichever is later.
    ''' </summary>
    Private Sub dtpValDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpValDate.EditValueChanged
        Try
            If dtpValDate.EditValue IsNot Nothing Then
                dtpMaturityDate.Properties.MinValue = dtpValDate.EditValue
                If dtpValDate.EditValue >= dtRollCheckDate Then
                    ' The minimum accounting date is raised only when the valuation date is on or
                    ' after dtRollCheckDate; otherwise the earlier minimum stays in place.
                    dtpAccDate.Properties.MinValue = dtpValDate.EditValue
                    dtpAccDate.EditValue = FendarenServices.UtilityService.GetWeekDay(Me.dtpValDate.EditValue, 0)
                Else
                    dtpAccDate.EditValue = FendarenServices.UtilityService.GetWeekDay(dtRollCheckDate, 0)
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
            ' Ticking or unticking impairment reinitialises values with True, while an edit-type
            ' change passes False.
            InitValue(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' These checkboxes also raise CheckedChanged, so one click both enables the matching editor
    ''' and, when bCalc is True, runs ReCalc.
    ''' </summary>
    Private Sub txtRateNDate_EditValueChanged(sender As Object, e As EventArgs) _
        Handles txtRefPrice.EditValueChanged, txtPurchaseYield.EditValueChanged, txtAmortYTM.EditValueChanged, cmbValMethod.EditValueChanged _
        , dtpMaturityDate.EditValueChanged, chkCashAcrVal.EditValueChanged, chkValMethod.EditValueChanged _
        , cmbCshAcrVal.EditValueChanged, chkMatDate.EditValueChanged
        Try
            If bCalc Then ReCalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
