' Fills lookup combo boxes and reacts to edits on a product transaction entry form. LoadCmbCtrl
' picks each combo's data source by the control's name; the ellipsis button and typed-in new
' values both route through it before opening the popup. Edit handlers cascade values from one
' field into others: trade date, counterparty, and a chosen stock code that pulls security and
' derivative security details. Calculation handlers run only while bCalc is True; they recompute
' cost, proceeds and per-fund grid amounts in DTUPT using the shared sign iSign, mode sTrnMode and
' the bNew flag.
Imports DevExpress.Utils
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Commands
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_FormGen
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports FendarenServiceRef.RS_SDFTran

Partial Public Class UcRPUniversalProductTran
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Event Handling"
    ''' <summary>
    ''' Takes the control as Object, so Properties and Name are resolved at run time. v_skey is
    ''' passed through as the search key, so Nothing loads an unfiltered list. A name matching no
    ''' Case leaves the combo untouched.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As Object, Optional ByVal v_skey As String = Nothing)
        Dim vCbecController = v_ObjCtrl.Properties
        Dim sLkField As String
        Dim sDisplayField As String
        Dim sFieldWidth As String
        Dim sCriteria As String
        Dim dtGeneralLookUp As New GeneralLookUpDataTable
        Try
            Select Case v_ObjCtrl.Name
                Case "cmbRiskCP", "cmbTradeCP"
                    ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCtrl, v_skey)
                Case "cmbStockCode"
                    ModClientUtility.QuickCMBLoad("SECURITYSDF_ALL", v_ObjCtrl, v_skey, " qProductType = 'GEN'")
                Case "cmbDerType"
                    ' The criterion keeps every derivative type except the listed codes.
                    ModClientUtility.QuickCMBLoad("DERTYPESDF", v_ObjCtrl, v_skey, " NOT qDerType IN ('CRS','DCF','DCI','DFA','DIL','DLN','DOP','DRS','FRA','FXS','IRS')")
                Case "cmbTranType"
                    ModClientUtility.QuickCMBLoad("TRANCODESDF", v_ObjCtrl, v_skey, "GEN")
                Case "cmbValMethod"
                    ModClientUtility.QuickCMBLoad("VALMETHODSDF", v_ObjCtrl, v_skey)
                Case "cmbInvType"
                    ModClientUtility.QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey)
                Case "cmbPmtFormula"
                    ' These are pipe-separated parallel lists matched by position. Field
                    ' qValidGroup is shown under the caption "Payment Formula" at width 100, and
                    ' Description at width 250.
                    sLkField = "qValidGroup|Description"
                    sDisplayField = "Payment Formula|Description"
                    sFieldWidth = "100|250"
                    sCriteria = "aaAAAGrpValidationSdf"
                    ' Reads only rows whose qFieldName is PaymentFormula, sorted by Sequence,
                    ' before SetCMB binds them with the same field, caption and width lists.
                    dtGeneralLookUp = FendarenServices.UtilityService.GetLookUpData(sLkField, sCriteria, v_skey, "qFieldName = 'PaymentFormula'", , "Sequence")
                    ModClientUtility.SetCMB(v_ObjCtrl, dtGeneralLookUp, sLkField, sDisplayField, sFieldWidth)
                Case "cmbAssetAccType"
                    ModClientUtility.QuickCMBLoad("ACCOUNTTYPESDF", v_ObjCtrl, v_skey)
                Case "cmbCurrency"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCtrl, v_skey)
                Case "cmbFundCode"
                    ' Single quotes in the user ID are doubled before it goes inside the SQL
                    ' string literal, so ab'c becomes ab''c. The list is limited to funds returned
                    ' for the current user.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, " qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS Fund)",,
                                                      "Fund Code|Fund Name")
            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the policy reports that it should be; otherwise
            ' it is absorbed here, as in every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The ellipsis button reloads the full list with no key, then opens the popup. UCase makes the
    ''' name match case-insensitive, and only cmbDerType answers the Plus button with a new-record
    ''' wizard.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                Select Case UCase(sender.Name)
                    Case "CMBDERTYPE"
                        AutoWizard.ShowNewRecord("IaaDerTypeSdf")
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB compares a string with Nothing as if it were an empty string, so empty text is
            ' skipped as well. Otherwise the typed text becomes the search key for a filtered
            ' reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the accounting and settlement dates with the trade date, so any dates typed
    ''' before it are lost. The purchase date follows only when the first transaction type is
    ''' selected.
    ''' </summary>
    Private Sub dtpTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            dtpAccDate.EditValue = dtpTradeDate.EditValue
            dtpSettleDate.EditValue = dtpTradeDate.EditValue
            If cmbTranType.SelectedIndex = 0 Then
                dtPurchaseDate = dtpTradeDate.EditValue
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub cmbRiskCP_EditValueChanged(sender As Object, e As EventArgs) Handles cmbRiskCP.EditValueChanged
        Try
            ' Copies only one way: the trade counterparty can still be changed on its own
            ' afterwards.
            cmbTradeCP.SetMyValue(cmbRiskCP.EditValue)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Both branches clear the stock code and the new-code text. Checking the box swaps the combo
    ''' for a free-text box and marks the code as not yet created.
    ''' </summary>
    Private Sub chkNew_CheckedChanged(sender As Object, e As EventArgs) Handles chkNew.CheckedChanged
        Try
            If chkNew.Checked Then
                cmbStockCode.SetMyValue("")
                txtNewStockCode.Text = ""
                txtNewStockCode.Visible = True
                cmbStockCode.Visible = False
                bStockCodeCreated = False
            Else
                cmbStockCode.SetMyValue("")
                txtNewStockCode.Text = ""
                txtNewStockCode.Visible = False
                cmbStockCode.Visible = True
                bStockCodeCreated = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            If Not cmbStockCode.EditValue Is Nothing Then
                ' txtNewStockCode always holds the code in use, since the grid's veto check reads
                ' it rather than the combo.
                txtNewStockCode.Text = cmbStockCode.EditValue
                'populate new stock
                Dim dtSecurity As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                dtSecurity = FendarenServices.SDFTranService.GetSecurityByStockCode(cmbStockCode.EditValue)
                ' Security fields are filled only for exactly one match; zero or several rows
                ' leave them as they were.
                If dtSecurity.Rows.Count = 1 Then
                    mmStockName.Text = dtSecurity(0).StockName
                    cmbAssetAccType.SetMyValue(dtSecurity(0).qAssetAccType)
                    cmbValMethod.SetMyValue(dtSecurity(0).ValMethod)
                    cmbCurrency.SetMyValue(dtSecurity(0).StockCurrency)
                End If


                Dim dtDerSecurity As New RS_SDFDer.dsSDFDer.aaDerSecurityPdfDataTable
                dtDerSecurity = FendarenServices.SDFDerService.GetDerSecurityByStockCode(cmbStockCode.EditValue)
                If dtDerSecurity.Rows.Count = 1 Then
                    ' Basis is used directly as a list index, so the combo's item order must match
                    ' the stored Basis values.
                    cmbExcelBasis.SelectedIndex = dtDerSecurity(0).Basis
                    txtInterestRate.Text = dtDerSecurity(0).fIntRate
                    txtFrequency.Text = dtDerSecurity(0).iFrecuency
                    dtpLCD.EditValue = dtDerSecurity(0).dtLCD
                    ' Setting the last coupon date can fire dtpLCD_EditValueChanged, which derives
                    ' a next coupon date. Assigning the next date after it keeps the stored value
                    ' instead.
                    dtpNCD.EditValue = dtDerSecurity(0).dtNCD
                    dtpMaturityDate.EditValue = dtDerSecurity(0).MaturityDate

                    cmbPmtFormula.SetMyValue(dtDerSecurity(0).iCalcMethod)
                    ' This also fires cmbRiskCP_EditValueChanged, so the trade counterparty
                    ' follows.
                    cmbRiskCP.SetMyValue(dtDerSecurity(0).qCPCode)
                    cmbDerType.SetMyValue(dtDerSecurity(0).qDerType)

                End If


                bStockCodeCreated = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The next coupon date is the last date plus txtFrequency months, passed through GetWorkDay
    ''' with offset 0 for sGlobalCountryCode. With an LCD of 15 January and frequency 6, the date is
    ''' 15 July before the work-day step. Text that cannot convert to a number makes the comparison
    ''' throw into the policy handler.
    ''' </summary>
    Private Sub dtpLCD_EditValueChanged(sender As Object, e As EventArgs) Handles dtpLCD.EditValueChanged
        Try
            If bCalc = True AndAlso txtFrequency.Text <> 0 Then
                dtpNCD.EditValue = DateAdd(DateInterval.Month, CInt(txtFrequency.Text), dtpLCD.EditValue)
                dtpNCD.EditValue = FendarenServices.UtilityService.GetWorkDay(dtpNCD.EditValue, 0, sGlobalCountryCode)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Cost is Unit times Price, rounded to 2 decimals with halves away from zero. Proceed is Cost
    ''' plus Expenses, negated by iSign. For 1000 units at 1.2345 with expenses of 10, cost is
    ''' 1234.50 and proceed is -1244.50 when iSign is 1. Editing units updates the mode even when
    ''' bCalc is off.
    ''' </summary>
    Private Sub txt_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnit.EditValueChanged, txtPrice.EditValueChanged, txtExpenses.EditValueChanged
        Try
            If bCalc = True Then
                txtCost.Text = Math.Round(txtUnit.Text * txtPrice.Text, 2, MidpointRounding.AwayFromZero)
                txtProceed.Text = (iSign * -1) * Math.Round(CDec(txtCost.Text) + CDec(txtExpenses.Text), 2, MidpointRounding.AwayFromZero)
                Recalc()
            End If
            If sender.name = "txtUnit" Then
                SetTrnMode(txtUnit.Text)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub gvUPT_KeyUp(sender As Object, e As KeyEventArgs) Handles gvUPT.KeyUp, gvUPT.KeyDown
        Try
            ' Enter checks the last row rather than the focused one. It adds a row only for a new
            ' record whose last row has a non-zero amount and a fund code.
            If e.KeyCode = Keys.Enter And bNew Then
                With gvUPT
                    Dim iRow As Integer = .RowCount - 1
                    Dim sFundCode = CStr(.GetRowCellValue(iRow, gccFundCode))
                    If Not .GetRowCellValue(iRow, gccAmount) = 0 And .GetRowCellValue(iRow, gccFundCode) <> "" Then
                        Call AddNewGridRow()
                        e.Handled = True
                    End If

                End With
            End If
            If e.KeyCode = Keys.Insert And bNew Then
                With gvUPT
                    Dim iRow As Integer = .RowCount - 1
                    ' Insert on an empty grid adds the first row; otherwise it follows the same
                    ' rule as Enter.
                    If .RowCount = 0 Then
                        Call AddNewGridRow()
                        e.Handled = True
                    Else
                        Dim sFundCode = CStr(.GetRowCellValue(iRow, gccFundCode))
                        If Not .GetRowCellValue(iRow, gccAmount) = 0 And .GetRowCellValue(iRow, gccFundCode) <> "" Then
                            Call AddNewGridRow()
                            e.Handled = True
                        End If
                    End If

                End With
            End If
            If e.KeyCode = Keys.Delete And bNew Then
                ' Deletes the focused row, not the last one, and only after the user confirms.
                If MessageBox.Show(MYLanguage.Str_ConfirmDelete & "?", MYLanguage.Str_Confirmation, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                    gvUPT.DeleteRow(gvUPT.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub gvUPT_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvUPT.CellValueChanged
        Try
            If bCalc = True Then
                DTUPT = gcUPT.DataSource
                ' Uses the data source index so the right DataTable row is found even when the
                ' grid order differs.
                Dim index As Integer = gvUPT.GetFocusedDataSourceRowIndex

                If e.Column.FieldName = "qFundCode" And DTUPT(index)("qFundCode").ToString <> "" Then
                    Dim sErrMsg As String = ""
                    ' Runs the veto check for the row's fund against the stock code in
                    ' txtNewStockCode and stores the result and its message on the row.
                    DTUPT(index)("Veto") = VetoChecking(DTUPT(index)("qFundCode"), txtNewStockCode.Text, sErrMsg)
                    DTUPT(index)("VetoErr") = sErrMsg
                    DTUPT.AcceptChanges()
                End If

                If e.Column.FieldName = "UnitFaceValue" And txtUnit.Text <> 0 Then
                    ' The row's units are priced like the header, and total expenses are shared
                    ' out by the row's unit count. For 400 of 1000 units at price 1.5 with
                    ' expenses of 10 and iSign 1: gross is -600.00, expenses 4.00 and net -604.00.
                    DTUPT(index)("GrossProceed") = (iSign * -1) * Math.Round(DTUPT(index)("UnitFaceValue") * txtPrice.Text, 2, MidpointRounding.AwayFromZero)
                    DTUPT(index)("Expenses") = Math.Round(DTUPT(index)("UnitFaceValue") / txtUnit.Text * txtExpenses.Text, 2, MidpointRounding.AwayFromZero)
                    DTUPT(index)("NetProceed") = DTUPT(index)("GrossProceed") - DTUPT(index)("Expenses")
                End If
                ' For an existing record, gross is recomputed while the row's expenses are kept,
                ' and the row's units set the mode.
                If e.Column.FieldName = "UnitFaceValue" And bNew = False Then
                    DTUPT(index)("GrossProceed") = (iSign * -1) * Math.Round(DTUPT(index)("UnitFaceValue") * txtPrice.Text, 2, MidpointRounding.AwayFromZero)
                    DTUPT(index)("NetProceed") = DTUPT(index)("GrossProceed") - DTUPT(index)("Expenses")
                    SetTrnMode(DTUPT(index)("UnitFaceValue"))
                End If
                ' A manual edit of gross or expenses only refreshes net as gross minus expenses.
                If e.Column.FieldName = "GrossProceed" Or e.Column.FieldName = "Expenses" Then
                    DTUPT(index)("NetProceed") = DTUPT(index)("GrossProceed") - DTUPT(index)("Expenses")
                End If

                If DTUPT(index)("qFundCode").ToString <> "" Then
                    ' Limits are assigned only to rows that have a fund code, using the mode set
                    ' above.
                    Call AssignLimit(DTUPT, DTUPT(index), sTrnMode, index)
                End If

                ' Commits the edits so the table carries no pending changes, then binds it back to
                ' the grid.
                DTUPT.AcceptChanges()
                gcUPT.DataSource = DTUPT
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region
End Class
