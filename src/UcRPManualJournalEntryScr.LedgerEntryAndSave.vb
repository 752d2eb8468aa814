' Builds the manual journal entry's ledger lines in the in-memory table dtMJTrn and checks the
' journal before it is saved. Adding a line can refuse bank credits that exceed the cash balance.
' For a foreign-currency line, adding it also posts two balancing 999999 lines, one in each
' currency. The grid's edit button loads a row back into the editors and removes it, and the
' sGLCode field carries a 999999 row's stored GL code into the next add. Every change to the rows
' is followed by CalculateChecking, and saving requires the rounded out-of-balance figure to be
' zero or less.
Imports FendarenCommonLib
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraPrinting
Imports FendarenMultilingual
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraReports.UI
Imports FendarenServiceRef
Imports DevExpress.Office.Utils
Imports DevExpress.Data.Extensions

Partial Public Class UcRPManualJournalEntryScr : Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Add Ledger"

    ''' <summary>
    ''' Runs only when both the fund detail and ledger validators pass; a failed fund check moves
    ''' focus back to the fund code.
    ''' </summary>
    Private Sub btnAddLedger_Click(sender As Object, e As EventArgs) Handles btnAddLedger.Click
        Try
            If dvpFundDetail.Validate() Then
                If dvpLedger.Validate Then

                    Dim drMJTrn As DataRow
                    ' A non-empty sGLCode together with account 999999 means a 999999 row is being
                    ' re-added after an edit, so its stored GL code is reused rather than rebuilt
                    ' from the editors.
                    If sGLCode <> "" And CmbAccountCode.EditValue = "999999" Then
                        drMJTrn = dtMJTrn.NewRow

                        drMJTrn.Item("FundCode") = CmbFundCode.EditValue
                        drMJTrn.Item("GLCode") = sGLCode
                        drMJTrn.Item("Account") = CmbAccountCode.EditValue.ToString
                        drMJTrn.Item("AssetAccCode") = "000"
                        ' Index 0 of the ledger type is a debit and any other index is a credit;
                        ' amounts are rounded to two decimals away from zero, so 10.125 becomes
                        ' 10.13.
                        If CmbLedgerType.SelectedIndex = "0" Then
                            drMJTrn.Item("Debit") = Math.Round(calAmount.Value, 2, MidpointRounding.AwayFromZero)
                            drMJTrn.Item("Credit") = 0
                        Else
                            drMJTrn.Item("Debit") = 0
                            drMJTrn.Item("Credit") = Math.Round(calAmount.Value, 2, MidpointRounding.AwayFromZero)
                        End If
                        drMJTrn.Item("Description") = mmDescription.Text
                        drMJTrn.Item("GL") = CmbAccountCode.EditValue
                        ' Built GL codes have the form prefix-currency plus asset code-account, so
                        ' the currency is taken as the first three characters of the part
                        ' ClassCommonLib.GetParam returns for the GL code with "-" and 2.
                        drMJTrn.Item("Currency") = Strings.Left(ClassCommonLib.GetParam(sGLCode, "-", 2), 3).ToString

                        dtMJTrn.Rows.Add(drMJTrn)

                    Else
                        ' The cash check applies only to credits on accounts starting with "5",
                        ' and only when sAllowNegativeBankBalance is the string "False".
                        If (Strings.Left(CmbAccountCode.EditValue, 1) = "5") And (CmbLedgerType.SelectedIndex = 1) And sAllowNegativeBankBalance = "False" Then
                            Dim dblBankBalance As Double
                            Dim diffEntry As Double = 0

                            ' Credits already in the grid for this account and currency are added
                            ' to the new amount and debits are subtracted. For example, with a balance of
                            ' 1,000.00, a listed credit of 300.00 and a new credit of 800.00, the
                            ' total is 1,100.00 and the line is refused.
                            If dtMJTrn.Rows.Count > 0 Then
                                ' Compute returns DBNull when no row matches the filter, which the
                                ' two checks below treat as nothing to add.
                                Dim obDebit As Object = dtMJTrn.Compute("Sum(Debit)", "Account = '" & CmbAccountCode.EditValue & "' And Currency = '" & CmbCurrency.EditValue & "'")
                                Dim obCredit As Object = dtMJTrn.Compute("Sum(Credit)", "Account = '" & CmbAccountCode.EditValue & "' And Currency = '" & CmbCurrency.EditValue & "'")

                                If obDebit IsNot DBNull.Value Then diffEntry -= Convert.ToDouble(obDebit)
                                If obCredit IsNot DBNull.Value Then diffEntry += Convert.ToDouble(obCredit)
                            End If

                            dblBankBalance = FendarenServices.AccountingService.GetFundBizDateBankBal(CmbFundCode.EditValue, CmbAccountCode.EditValue, CmbCurrency.EditValue)

                            ' A line that would take the balance below zero is refused; a total
                            ' exactly equal to the balance is still accepted.
                            If dblBankBalance < (Convert.ToDouble(calAmount.Value) + diffEntry) Then
                                XtraMessageBox.Show("Unable to Add Ledger. Insufficient Cash Balance Detected! " & vbCrLf & CmbFundCode.EditValue & "- Available Cash: " & dblBankBalance.ToString("N2"), "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If

                        drMJTrn = dtMJTrn.NewRow

                        drMJTrn.Item("FundCode") = CmbFundCode.EditValue

                        Dim strFundPrefix As String = FendarenServices.UtilityService.GetDesc("FundPrefix", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text, "")

                        ' With prefix AB, currency USD, asset code 001 and account 500100, the GL
                        ' code becomes AB-USD001-500100.
                        drMJTrn.Item("GLCode") = strFundPrefix + "-" + CmbCurrency.EditValue + cmbAssetAccCode.EditValue + "-" + CmbAccountCode.EditValue
                        drMJTrn.Item("Account") = CmbAccountCode.EditValue.ToString
                        drMJTrn.Item("AssetAccCode") = cmbAssetAccCode.EditValue.ToString
                        If CmbLedgerType.SelectedIndex = "0" Then
                            drMJTrn.Item("Debit") = Math.Round(calAmount.Value, 2, MidpointRounding.AwayFromZero)
                            drMJTrn.Item("Credit") = 0
                        Else
                            drMJTrn.Item("Debit") = 0
                            drMJTrn.Item("Credit") = Math.Round(calAmount.Value, 2, MidpointRounding.AwayFromZero)
                        End If
                        drMJTrn.Item("Description") = mmDescription.Text
                        drMJTrn.Item("GL") = CmbAccountCode.EditValue
                        drMJTrn.Item("Currency") = CmbCurrency.EditValue


                        dtMJTrn.Rows.Add(drMJTrn)

                        ' A line in a currency other than the fund currency gets two 999999
                        ' companions: one in the entry currency on the opposite side for the same
                        ' amount, and one in the fund currency on the same side as the entry,
                        ' converted at the fund's exchange rate.
                        If CmbCurrency.EditValue.ToString <> strFundCurrency Then ' Different Currency
                            Dim intFXSource As Integer = 0
                            intFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text, "")

                            ' The rate is taken for the accounting date from the fund currency to
                            ' the entry currency, using the fund's FX source setting.
                            Dim dblExchangeRate As Double = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, strFundCurrency, CmbCurrency.EditValue.ToString, 1, "O", 3, "", "", intFXSource)

                            Dim drMJTrn1 As DataRow = dtMJTrn.NewRow

                            drMJTrn1.Item("FundCode") = CmbFundCode.EditValue
                            drMJTrn1.Item("GLCode") = strFundPrefix + "-" + CmbCurrency.EditValue + "000-" + "999999"
                            drMJTrn1.Item("Account") = "999999"
                            drMJTrn1.Item("AssetAccCode") = "000"
                            If CmbLedgerType.SelectedIndex = "0" Then
                                drMJTrn1.Item("Debit") = 0
                                drMJTrn1.Item("Credit") = Math.Round(calAmount.Value, 2, MidpointRounding.AwayFromZero)
                            Else
                                drMJTrn1.Item("Debit") = Math.Round(calAmount.Value, 2, MidpointRounding.AwayFromZero)
                                drMJTrn1.Item("Credit") = 0
                            End If
                            drMJTrn1.Item("Description") = mmDescription.Text
                            drMJTrn1.Item("GL") = "999999"
                            drMJTrn1.Item("Currency") = CmbCurrency.EditValue

                            dtMJTrn.Rows.Add(drMJTrn1)

                            ' With a credit of 1,000.00 and a rate of 4.00, the entry-currency
                            ' 999999 row is a debit of 1,000.00 and this fund-currency row is a
                            ' credit of 250.00; a rate of 0 gives an amount of 0 instead of a
                            ' division.
                            Dim drMJTrn2 As DataRow = dtMJTrn.NewRow

                            drMJTrn2.Item("FundCode") = CmbFundCode.EditValue
                            drMJTrn2.Item("GLCode") = strFundPrefix & "-" & strFundCurrency & "000-" & "999999"
                            drMJTrn2.Item("Account") = "999999"
                            drMJTrn2.Item("AssetAccCode") = "000"
                            If CmbLedgerType.SelectedIndex = "0" Then
                                If dblExchangeRate = 0 Then
                                    drMJTrn2.Item("Debit") = 0
                                Else
                                    drMJTrn2.Item("Debit") = Math.Round((Convert.ToDouble(calAmount.Value) / dblExchangeRate), 2, MidpointRounding.AwayFromZero)
                                End If
                                drMJTrn2.Item("Credit") = 0
                                ' The amount editor is left holding the converted fund-currency
                                ' figure, and the currency below is switched to the fund currency.
                                calAmount.EditValue = CDbl(drMJTrn2.Item("Debit"))

                            Else
                                drMJTrn2.Item("Debit") = 0
                                If dblExchangeRate = 0 Then
                                    drMJTrn2.Item("Credit") = 0
                                Else
                                    drMJTrn2.Item("Credit") = Math.Round((Convert.ToDouble(calAmount.Value) / dblExchangeRate), 2, MidpointRounding.AwayFromZero)
                                End If
                                calAmount.EditValue = CDbl(drMJTrn2.Item("Credit"))
                            End If
                            drMJTrn2.Item("Description") = mmDescription.Text
                            drMJTrn2.Item("GL") = "999999"
                            drMJTrn2.Item("Currency") = strFundCurrency

                            dtMJTrn.Rows.Add(drMJTrn2)

                            CmbCurrency.SetMyValue(strFundCurrency)
                        End If
                    End If
                    ' Columns are refitted to the new contents before the balance is recalculated
                    ' and the ledger editors are reset.
                    CType(gcLedger.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                    CalculateChecking()
                    ResetLedgerAndLockFundDetail()
                    CmbAccountCode.Focus()
                End If
            Else
                CmbFundCode.Focus()
            End If
        Catch ex As Exception
            ' HandleException decides whether the exception is rethrown to the caller or handled
            ' here; the same policy is used by every handler in this class.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Save Manual Journal Entry"
    Private Sub btnMJournalSave_Click(sender As Object, e As EventArgs) Handles btnMJournalSave.Click
        Try
            ' Saving goes ahead only when the company setting is "0" or converts to True; any
            ' other value shows the end-of-day message instead.
            If FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0" OrElse CBool(FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW")) = True Then
                If dtMJTrn.Rows.Count > 0 Then
                    ' The out-of-balance value is rounded before the test, so 0.004 rounds to 0.00
                    ' and passes, while 0.005 rounds to 0.01 and blocks the save.
                    If Math.Round(calOutOfBalance.Value, 2, MidpointRounding.AwayFromZero) > 0 Then
                        XtraMessageBox.Show(MYLanguage.Str_LedgerNotBalance, MYLanguage.Str_LedgerNotBalTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The fund's UT flag, fund cycle and business date are read from the fund
                        ' setup by fund code text, and the save itself is made through SaveMJTrn
                        ' with False.
                        Dim bUTFlag As Boolean = FendarenServices.UtilityService.GetDesc("UTFlag", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text, "")
                        Dim intFundCycle As Integer = FendarenServices.UtilityService.GetDesc("FundCycle", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text, "")
                        Dim dtAccDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(intFundCycle, 0)

                        If bUTFlag Then
                            SaveMJTrn(False)
                        Else
                            SaveMJTrn(False)
                        End If
                    End If
                Else
                    XtraMessageBox.Show(MYLanguage.Str_NoLedgerEntry, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As System.Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

#End Region

#Region "Delete"
    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        Try
            ' Button 0 of the grid's button column deletes the row and button 1 edits it.
            If e.Button.Index = 0 Then
                If (XtraMessageBox.Show(MYLanguage.Str_DeleteLedgerEntry, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
                    ' The data row behind the grid's focused row handle is deleted.
                    GridView.GetDataRow(GridView.FocusedRowHandle).Delete()
                    CalculateChecking()
                End If
            ElseIf e.Button.Index = 1 Then
                XtraMessageBox.Show(MYLanguage.Str_EditLedgerEntry, MYLanguage.Str_Reminder, MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' An empty fund code display text means no real row is focused, so nothing is
                ' loaded.
                Dim sFundCode As String = GridView.GetRowCellDisplayText(GridView.FocusedRowHandle, "FundCode")
                Dim drFocused As DataRow = GridView.GetDataRow(GridView.FocusedRowHandle)
                If sFundCode = String.Empty Then
                    Return
                ElseIf drFocused.Item("Currency") = CmbCurrency.EditValue Then
                    CmbAccountCode.SetMyValue(drFocused.Item("GL"))
                    cmbAssetAccCode.SetMyValue(drFocused.Item("AssetAccCode"))
                    mmDescription.Text = drFocused.Item("Description")

                    ' A row with a debit above zero reloads as a debit, and any other row reloads
                    ' as a credit using its credit amount.
                    If drFocused.Item("Debit") > 0 Then
                        CmbLedgerType.SelectedIndex = 0
                        calAmount.Value = drFocused.Item("Debit")
                    Else
                        CmbLedgerType.SelectedIndex = 1
                        calAmount.Value = drFocused.Item("Credit")
                    End If

                    ' Keeping the stored GL code only for 999999 rows lets the add handler rebuild
                    ' them exactly; clearing it for other rows makes the next add build the GL
                    ' code from the editors.
                    If drFocused.Item("GL") = "999999" Then
                        sGLCode = drFocused.Item("GLCode")
                    Else
                        sGLCode = ""
                    End If

                    ' Only the focused row is removed, so any 999999 companion rows from a
                    ' foreign-currency add stay in the grid, and re-adding the line creates it as
                    ' a new row.
                    drFocused.Delete()
                    CalculateChecking()
                    CmbAccountCode.Focus()
                Else
                    XtraMessageBox.Show(MYLanguage.Str_MJEditCurrencyCheck, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "Init Screen"
    Private Sub UcRPManualJournalEntryScr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Load and Reset both go through Init, so the screen's starting state is set in one
            ' place.
            Init()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' The screen is only reinitialised after the user confirms with Yes.
            If XtraMessageBox.Show(MYLanguage.Str_ResetScreen, MYLanguage.Stt_Reset, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Init()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSingleEntry_Click(sender As Object, e As EventArgs) Handles btnSingleEntry.Click
        Try
            ' Single entry mode enables the fund, ledger and optional groups and disables batch
            ' upload.
            grpFund.Enabled = True
            grpLedger.Enabled = True
            grpOptional.Enabled = True
            btnBatchUpload.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


#End Region

End Class
