' Runs the capital-transaction entry screen: the grid of capital rows, the sales-charge, tax and
' exchange-rate fields, and the upload of payment-proof files. Edits to fund, currency, amount,
' rate or type recompute the sales charge through the service layer, and each new sales charge
' recomputes its tax in turn. Files picked in the browse dialog wait in ListViewSelectedFiles
' until the upload copies them to a folder read from settings and appends their new paths to
' txtRemark. Most handlers pass exceptions to ExceptionPolicy under "PresentationPolicy" and
' rethrow only when it returns True.
Imports System.IO
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFRateRef


Partial Public Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' The empty-table check comes before the confirmation prompt, so the user is never asked to
    ''' confirm a removal when there is nothing to remove.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            If dtCapital.Rows.Count < 1 Then
                MessageBox.Show("No record. Please add in!", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            If MessageBox.Show(MYLanguage.Stc_AreYouSureToDelete, MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim iIndex As Integer
                iIndex = gvCapital.FocusedRowHandle
                ' GetDataRow returns Nothing for a handle that has no data row behind it, such as
                ' a group row, so nothing is removed in that case.
                Dim drFocused As DataRow = gvCapital.GetDataRow(iIndex)
                If drFocused IsNot Nothing Then dtCapital.Rows.Remove(drFocused)
            End If

        Catch ex As Exception
            ' A True result means the policy wants the exception raised again; a bare Throw keeps
            ' the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Colours only the Upload column by its status text: Pending is aqua, Done is green and Failed
    ''' is red. Any other value keeps the default appearance.
    ''' </summary>
    Private Sub gvCapital_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvCapital.RowCellStyle
        If e.Column.FieldName = "Upload" Then
            If e.CellValue = "Pending" Then
                e.Appearance.BackColor = Color.Aqua
            ElseIf e.CellValue = "Done" Then
                e.Appearance.BackColor = Color.SpringGreen
            ElseIf e.CellValue = "Failed" Then
                e.Appearance.BackColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves five controls. Writing txtSalesChargeRate in the currency branch raises
    ''' this handler again through txtSalesChargeRate.EditValueChanged, so one currency change can
    ''' run the charge calculation twice.
    ''' </summary>
    Private Sub SalesCharge_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged, cmbCurrencyCode.EditValueChanged, txtTrAmount.EditValueChanged, txtSalesChargeRate.EditValueChanged, rgType.SelectedIndexChanged
        Try
            If sender.name = "cmbCurrencyCode" Then
                Dim sSalesRate, strUpFrontCharge As String

                ' Two lookups: the currency gives an upfront-rate code, and that code gives Rate1
                ' in the settlement-code table.
                strUpFrontCharge = FendarenServices.UtilityService.GetDesc("UpfrontRate", "aaCshSecurityPdf", "qCshLink", cmbCurrencyCode.EditValue, "")
                sSalesRate = FendarenServices.UtilityService.GetDesc("Rate1", "aaAAASettlementCodeSdf", "qSettleCode", strUpFrontCharge, "")
                ' A rate of "0" or an empty rate both become 0.0. Any other text goes through
                ' CDbl, and non-numeric text throws to the Catch.
                If sSalesRate = "0" Or sSalesRate = "" Then
                    txtSalesChargeRate.EditValue = 0.0
                Else
                    txtSalesChargeRate.EditValue = CDbl(sSalesRate)
                End If

            End If

            Dim SalesCharge As Decimal
            Dim TaxSalesCharged As Decimal


            ' For any rgType index other than 0, the charge, the tax and the exchange rate are all
            ' left unchanged.
            If cmbFundCode.EditValue <> "" AndAlso cmbCurrencyCode.EditValue <> "" Then
                If rgType.SelectedIndex = 0 Then
                    Dim dt As dsSDFRateRef.aaAAACurrencyRateSdfDataTable
                    ' A blank amount skips only the charge calculation; the exchange rate below is
                    ' still refreshed.
                    If Not txtTrAmount.Text = "" Then
                        Dim strStockCurr As String = FendarenServices.UtilityService.GetStockCurrency(cmbCurrencyCode.EditValue)

                        ' SalesCharge and TaxSalesCharged start at zero and are read back after
                        ' this call to fill the two fields.
                        Call FendarenServices.SDFCPService.CalcCapitalInjSalesCharge(dtpAccountingDate.EditValue, cmbFundCode.EditValue, cmbCurrencyCode.EditValue, txtTrAmount.Text, strStockCurr, True,
                                                                       txtSalesChargeRate.EditValue, SalesCharge, TaxSalesCharged)

                        ' If this changes the value, txtSalesCharge_EditValueChanged runs first
                        ' and writes its own tax. The next line then overwrites it, so the
                        ' service's tax is the value that remains.
                        txtSalesCharge.EditValue = SalesCharge
                        txtSalesChargeTax.EditValue = TaxSalesCharged
                    End If

                    'retrieve exchange rate
                    dt = FendarenServices.SDFRateRefService.GetExchgRateByFundStock(dtpAccountingDate.EditValue, cmbFundCode.EditValue, cmbCurrencyCode.EditValue, 1)
                    If dt.Rows.Count > 0 Then
                        ' Stores the reciprocal of the first row's BuyRate, rounded to 8 places.
                        ' For example, BuyRate 4 gives 0.25 and BuyRate 3 gives 0.33333333. When
                        ' no rate row exists, the rate falls back to 1.
                        txtExchangeRate.EditValue = Math.Round((1 / dt(0).BuyRate), 8, MidpointRounding.AwayFromZero)
                    Else
                        txtExchangeRate.EditValue = 1
                    End If


                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the fund code's Enabled state or the accounting date changes. It refreshes only
    ''' the exchange rate and leaves the sales charge and its tax as they were.
    ''' </summary>
    Private Sub RefreshExchangeRate(sender As Object, e As EventArgs) Handles cmbFundCode.EnabledChanged, dtpAccountingDate.EditValueChanged
        Try
            If cmbFundCode.EditValue <> "" AndAlso cmbCurrencyCode.EditValue <> "" Then
                If rgType.SelectedIndex = 0 Then
                    Dim dt As dsSDFRateRef.aaAAACurrencyRateSdfDataTable
                    'retrieve exchange rate
                    dt = FendarenServices.SDFRateRefService.GetExchgRateByFundStock(dtpAccountingDate.EditValue, cmbFundCode.EditValue, cmbCurrencyCode.EditValue, 1)
                    If dt.Rows.Count > 0 Then
                        ' Uses the same reciprocal rule as the sales-charge handler, so both paths
                        ' give the same rate for the same date, fund and currency.
                        txtExchangeRate.EditValue = Math.Round((1 / dt(0).BuyRate), 8, MidpointRounding.AwayFromZero)
                    Else
                        txtExchangeRate.EditValue = 1
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        OpenDialog()
    End Sub


    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            Dim fileCount As Integer

            If ListViewSelectedFiles.Items.Count <= 0 Then
                XtraMessageBox.Show("Please select at least one file to upload", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            ' At most two files are accepted, and this is checked only here, not when files are
            ' added to the list.
            If ListViewSelectedFiles.Items.Count > 2 Then
                XtraMessageBox.Show("Maximum two files only", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            If XtraMessageBox.Show("Do you wish to upload " & ListViewSelectedFiles.Items.Count & " file(s) to the shared folder?", "Confirm upload file(s)",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            fileCount = 0

            ' The target folder comes from the CshCapTranDocPath row in _Setting. A blank value
            ' stops the upload before any copy.
            Dim destinationfolder As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "CshCapTranDocPath", "").ToString()

            If String.IsNullOrEmpty(destinationfolder) Then
                XtraMessageBox.Show("Please update 'Payment Proof Upload Directory' at PORTFOLIO > Setting > Global Setting > Date | Upload", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            For Each item As ListViewItem In ListViewSelectedFiles.Items

                ' Items with empty text are skipped and not counted, so the count in the final
                ' message covers only files actually copied.
                If Not String.IsNullOrEmpty(item.Text) Then
                    Dim fileName As String = Path.GetFileNameWithoutExtension(item.Text)
                    Dim extension As String = Path.GetExtension(item.Text)
                    fileCount += 1

                    ' A file proof.pdf copied second becomes proof_<14-digit timestamp>_2.pdf. The
                    ' counter keeps same-named files copied within the same second apart.
                    Dim newFileName As String = fileName & "_" & DateTime.Now.ToString("yyyyMMddHHmmss") & "_" & fileCount.ToString & extension

                    Dim destinationFilePath As String = Path.Combine(destinationfolder, newFileName)
                    ' An existing file at the target path is overwritten.
                    File.Copy(item.Text, destinationFilePath, True)


                    ' txtRemark accumulates pipe-separated destination paths and is appended to,
                    ' not replaced, so earlier uploads stay listed.
                    If String.IsNullOrEmpty(txtRemark.Text) Then
                        txtRemark.Text = destinationFilePath
                    Else
                        txtRemark.Text &= "|" & destinationFilePath
                    End If

                End If
            Next

            ' The list is cleared only after every copy succeeds. If a copy throws, the list
            ' stays, but the paths already copied remain in txtRemark.
            ListViewSelectedFiles.Items.Clear()

            XtraMessageBox.Show(fileCount.ToString & " file(s) uploaded. Please proceed.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Opens a multi-select picker and appends the chosen paths to the existing list, so repeated
    ''' browsing accumulates entries and duplicates are not filtered. FilterIndex is 1-based, so 2
    ''' preselects the image filter. The function returns no value.
    ''' </summary>
    Public Function OpenDialog()
        Dim dlgOpenFile As New OpenFileDialog()


        dlgOpenFile.Title = "Select Payment Proof"
        dlgOpenFile.Filter = "PDF Files|*.pdf|Image Files|*.png;*.jpg"
        dlgOpenFile.FilterIndex = 2

        dlgOpenFile.Multiselect = True

        If dlgOpenFile.ShowDialog() = DialogResult.OK Then

            For Each filePath As String In dlgOpenFile.FileNames
                Try

                    ListViewSelectedFiles.Items.Add(filePath)
                Catch ex As Exception
                    MessageBox.Show("Error: " & ex.Message)
                End Try
            Next

        End If
    End Function

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ListViewSelectedFiles.Items.Clear()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbBankCode_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbBankCode.ProcessNewValue

    End Sub

    ''' <summary>
    ''' Builds a fresh DataTable, lets CreateTemporaryTable set it up and rebinds gcCapital to it.
    ''' Errors are shown directly in a message box instead of going to ExceptionPolicy.
    ''' </summary>
    Private Sub BtnClearAll_Click(sender As Object, e As EventArgs) Handles BtnClearAll.Click
        Try

            If MessageBox.Show("Are you sure you want to clear all records?", "Confirm Clear", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                dtCapital = New DataTable()
                CreateTemporaryTable()
                gcCapital.DataSource = dtCapital
            End If
        Catch ex As Exception
            MessageBox.Show("An error occurred while clearing the records: " & ex.Message, "Clear Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the tax from the sales charge. The fund gives its company, the company gives its
    ''' country, and the "UPF" tax rate for that date, country, fund and currency is then multiplied
    ''' by the charge and rounded with CurrencyRound for the stock currency. For example, a charge
    ''' of 100 at a rate of 0.06 gives 6 before rounding.
    ''' </summary>
    Private Sub txtSalesCharge_EditValueChanged(sender As Object, e As EventArgs) Handles txtSalesCharge.EditValueChanged
        Try
            If cmbFundCode.EditValue = "" Or cmbCurrencyCode.EditValue = "" Or dtpAccountingDate.EditValue Is Nothing Then Exit Sub
            ' A blank charge sets the tax to 0 without calling the service.
            If txtSalesCharge.Text = "" Then
                txtSalesChargeTax.Text = 0
                Exit Sub
            End If

            Dim strStockCurr As String = FendarenServices.UtilityService.GetStockCurrency(cmbCurrencyCode.EditValue)

            Dim strCountry As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, ""), "")
            txtSalesChargeTax.EditValue = FendarenServices.UtilityService.CurrencyRound(txtSalesCharge.EditValue * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("UPF", dtpAccountingDate.EditValue, strCountry, cmbFundCode.EditValue, cmbCurrencyCode.EditValue, ""), strStockCurr)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
