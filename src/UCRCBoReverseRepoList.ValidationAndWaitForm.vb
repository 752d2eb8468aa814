' Supports the repo list control. It validates freeze units in the grid, builds and checks a
' security code when the institution or currency changes, opens the freeze and threshold dialogs,
' and drives the wait form. The two EditValueChanged handlers build a code from the transaction
' type, currency and counterparty code, then confirm it through the utility service. If
' placement-date override is off, they store the back-office business date in dtBoBizDate and in
' both date editors. ValidateRow reads dtBoBizDate in edit mode, so it depends on one of those
' handlers having run first.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports FendarenCommonLib.CommonDefinition
Imports ObreRo.SharedClassPortFolio
Imports FendarenMultilingual
Imports FendarenCommonLib.CommonFunc
Partial Public Class UCRCBoReverseRepoList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' With an empty edit-mode label, every row is checked. In edit mode, rows are checked only
    ''' while the maturity date is later than dtBoBizDate, and otherwise any unit value is accepted.
    ''' Setting e.Valid to False keeps the row from being committed.
    ''' </summary>
    Private Sub gvRR_ValidateRow(sender As Object, e As ValidateRowEventArgs) Handles gvRR.ValidateRow
        'The unit must be more than 0 and less or equal to the holding units
        If lblEditMode.Text = "" Then
            Dim colsendFreezeUnit As GridColumn = gvRR.Columns("sendFreezeUnit")
            Dim colUnitFaceValue As GridColumn = gvRR.Columns("UnitFaceValue")
            ' Both sides of Or are always evaluated on late-bound cell values. Example: with
            ' UnitFaceValue 100, a sendFreezeUnit of 150 or -1 is rejected, while 100 or 0 passes.
            If gvRR.GetRowCellValue(e.RowHandle, colsendFreezeUnit) > gvRR.GetRowCellValue(e.RowHandle, colUnitFaceValue) Or gvRR.GetRowCellValue(e.RowHandle, colsendFreezeUnit) < 0 Then
                e.Valid = False
                gvRR.SetColumnError(colsendFreezeUnit, "The unit must be equal or less than holding units and more than 0.")
            End If
        Else
            If deMaturityDate.EditValue > dtBoBizDate Then
                Dim colsendFreezeUnit As GridColumn = gvRR.Columns("sendFreezeUnit")
                Dim colUnitFaceValue As GridColumn = gvRR.Columns("UnitFaceValue")
                If gvRR.GetRowCellValue(e.RowHandle, colsendFreezeUnit) > gvRR.GetRowCellValue(e.RowHandle, colUnitFaceValue) Or gvRR.GetRowCellValue(e.RowHandle, colsendFreezeUnit) < 0 Then
                    e.Valid = False
                    gvRR.SetColumnError(colsendFreezeUnit, "The unit must be equal or less than holding units and more than 0.")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This pairs with ValidateRow, so the user sees only the column error icon and not the grid's
    ''' default dialog.
    ''' </summary>
    Private Sub gvRR_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gvRR.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction  'Display no error dialog.
    End Sub

    Private Sub cmbFI_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFI.EditValueChanged
        If cmbFI.EditValue <> "" Then
            cmbFI.BackColor = Color.LightGoldenrodYellow
        End If
        ' The code is built only once all three selections are present. This handler and the
        ' currency handler share the same body, so whichever selection completes the set triggers
        ' it.
        If rgRROD.EditValue <> "" And cmbFI.EditValue <> "" And cmbCurrency.EditValue <> "" Then
            ' A result of "0" ends processing with no message and no date change.
            Dim strCPCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbFI.Text, "")
            Dim strSecurityCode As String
            If strCPCode <> "0" Then
                ' Example: REVERSEREPO, currency USD and counterparty code C01 give "REG*USD*C01".
                If rgRROD.Text = "REPO" Then
                    strSecurityCode = "RER" & "*" & cmbCurrency.Text & "*" & strCPCode
                ElseIf rgRROD.Text = "REVERSEREPO" Then
                    strSecurityCode = "REG" & "*" & cmbCurrency.Text & "*" & strCPCode
                ElseIf rgRROD.Text = "OVERDRAFT" Then
                    strSecurityCode = "RDR" & "*" & cmbCurrency.Text & "*" & strCPCode
                End If
                ' When the code is missing, the message shows the code that was built and the
                ' dates stay untouched.
                If Not FendarenServices.UtilityService.CheckRecExist("qCshLink", strSecurityCode, "aaCshSecurityPdf", "") Then
                    MessageBox.Show(strMsgSecurityCodeNotFound & vbCrLf & strSecurityCode, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    ' When the placement-date check is unchecked, the dates are derived here. When
                    ' it is checked, the user's dates are kept.
                    If cePlacementDate.EditValue = False Then
                        Dim iSpotCycle As Integer = 0
                        ' The settlement cycle is fund-specific when a fund is selected, otherwise
                        ' the security's stock cycle is used.
                        If cmbFundCode.Text <> "" Then
                            iSpotCycle = FendarenServices.UtilityService.GetCashCycle(cmbFundCode.Text, strSecurityCode)
                        Else
                            iSpotCycle = FendarenServices.UtilityService.GetStockCycle(strSecurityCode)
                        End If
                        ' FillGridDate is cleared while the two date editors are written and set
                        ' back afterwards. The flag is therefore off only during these
                        ' programmatic date changes.
                        FillGridDate = False
                        dePlacementDate.Enabled = False
                        ' The value is also stored in dtBoBizDate, which gvRR_ValidateRow compares
                        ' with the maturity date in edit mode.
                        dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(iSpotCycle, 0)
                        dePlacementDate.DateTime = dtBoBizDate
                        deValueDate.DateTime = dtBoBizDate
                        FillGridDate = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This mirrors cmbFI_EditValueChanged line for line, so any change to the code-building or
    ''' date logic must be made in both handlers.
    ''' </summary>
    Private Sub cmbCurrency_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCurrency.EditValueChanged
        If cmbCurrency.EditValue <> "" Then
            cmbCurrency.BackColor = Color.LightGoldenrodYellow
        End If
        If rgRROD.EditValue <> "" And cmbFI.EditValue <> "" And cmbCurrency.EditValue <> "" Then
            Dim strCPCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", cmbFI.Text, "")
            Dim strSecurityCode As String
            If strCPCode <> "0" Then
                If rgRROD.Text = "REPO" Then
                    strSecurityCode = "RER" & "*" & cmbCurrency.Text & "*" & strCPCode
                ElseIf rgRROD.Text = "REVERSEREPO" Then
                    strSecurityCode = "REG" & "*" & cmbCurrency.Text & "*" & strCPCode
                ElseIf rgRROD.Text = "OVERDRAFT" Then
                    strSecurityCode = "RDR" & "*" & cmbCurrency.Text & "*" & strCPCode
                End If
                If Not FendarenServices.UtilityService.CheckRecExist("qCshLink", strSecurityCode, "aaCshSecurityPdf", "") Then
                    MessageBox.Show(strMsgSecurityCodeNotFound & vbCrLf & strSecurityCode, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    If cePlacementDate.EditValue = False Then
                        Dim iSpotCycle As Integer = 0
                        If cmbFundCode.Text <> "" Then
                            iSpotCycle = FendarenServices.UtilityService.GetCashCycle(cmbFundCode.Text, strSecurityCode)
                        Else
                            iSpotCycle = FendarenServices.UtilityService.GetStockCycle(strSecurityCode)
                        End If
                        FillGridDate = False
                        dePlacementDate.Enabled = False
                        dtBoBizDate = FendarenServices.UtilityService.GetBoBizDate(iSpotCycle, 0)
                        dePlacementDate.DateTime = dtBoBizDate
                        deValueDate.DateTime = dtBoBizDate
                        FillGridDate = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnFreezeControl_Click(sender As Object, e As EventArgs) Handles btnFreezeControl.Click
        ' The dialog is modal and its result is not read, so nothing on this control is refreshed
        ' afterwards.
        Dim formFreezeUnit As FormRPReverseRepoFreezeEdit = New FormRPReverseRepoFreezeEdit()
        formFreezeUnit.ShowDialog()
    End Sub

    Private Sub btnThreshold_Click(sender As Object, e As EventArgs) Handles btnThreshold.Click
        Dim frmInputForm As New FormRPReverseRepoThreshold
        frmInputForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' True closes any open wait form and then shows FormProcessing over this control. False only
    ''' closes it. Closing first keeps a new show from overlapping a form that is already open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            ' The named exception policy decides the outcome: a rethrow passes the error to the
            ' caller, otherwise it is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This needs a wait form already opened by ShowWaitForm(True), because
    ''' SplashScreenManager.Default is used directly. The description always gets " Please wait..."
    ''' appended, so "Loading" becomes "Loading Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " " & "Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

End Class
