' Lets a user collect cash capital injection and withdrawal rows in an in-memory table, upload
' them through the capital service, and produce an Excel template for the same data. Load builds
' the dtCapital columns and binds them to the grid. btnToGrid_Click then reads the entry controls,
' computes signed amounts and appends one row per click. btnSave_Click sends the whole table to
' one of two service calls, depending on the company and the user's choice. The bank lookup
' depends on the selected fund and on the payment entity fields, and it fills the bank account box
' through EditValueChanged.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.ServiceModel
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_AAA

Partial Public Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub LoadcmbBankCode3Col(ByVal v_sBankCode As String, ByVal v_sPaymentEntity As String, ByVal v_sPaymentEntityFor As String, ByVal v_sTop As String)
        Try
            ' A missing "for" entity, whether empty or "N/A", falls back to the payment entity
            ' itself, so the service always receives a usable value in both entity arguments.
            If v_sPaymentEntityFor = "N/A" Or v_sPaymentEntityFor = "" Then
                v_sPaymentEntityFor = v_sPaymentEntity
            End If

            Dim dt As RS_SDFAccounting.dsSDFAccounting.paaAAABankAccSdfLookupByPaymentEntityDataTable = FendarenServices.SDFAccoutingService.GetBankAccLookupByPaymentEntity(v_sBankCode, v_sPaymentEntity, v_sPaymentEntityFor, v_sTop)
            ' When the service returns no rows the combo keeps its previous columns and data
            ' source, and no popup opens.
            If dt.Rows.Count > 0 Then

                cmbBankCode.Properties.Columns.Clear()
                cmbBankCode.Properties.Columns.Add(New LookUpColumnInfo("qCPCode", 100, "Counter Party"))
                cmbBankCode.Properties.Columns.Add(New LookUpColumnInfo("qBankAccNo", 200, "Account Number"))
                cmbBankCode.Properties.Columns.Add(New LookUpColumnInfo("PaymentEntity", 150, "Payment Entity"))

                ' The combo shows the counterparty code, but its EditValue becomes the account
                ' number, which EditValueChanged copies into txtBankAccountNo.
                cmbBankCode.Properties.DisplayMember = "qCPCode"
                cmbBankCode.Properties.ValueMember = "qBankAccNo"
                cmbBankCode.Properties.DataSource = dt

                ' The popup is opened from code so the results appear right after a search,
                ' without a second click.
                cmbBankCode.ShowPopup()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbBankCode_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles cmbBankCode.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            ' Bank accounts are only looked up once a fund has been chosen, because the payment
            ' entity values depend on it.
            If cmbFundCode.EditValue = "" Then
                MsgBox(MYLanguage.Str_SelectFundtoProceed, MsgBoxStyle.Critical, MYLanguage.Str_Error)
                Exit Sub
            End If

            ' Either entity value being empty triggers getPaymentEntity before the lookup, because
            ' the lookup below reads both fields.
            If entityPayment = "" Or sPaymentEntityFor = "" Then
                getPaymentEntity()
            End If
            ' The ellipsis button searches with the "%%" pattern and an empty fourth argument,
            ' unlike typed text, which passes the text and "Top".
            LoadcmbBankCode3Col("%%", entityPayment, sPaymentEntityFor, "")
        End If

    End Sub


    Private Sub cmbBankCode_ProcessNewValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBankCode.ProcessNewValue
        ' Typed text is only sent to the lookup when a fund is selected; otherwise the new value
        ' is ignored here.
        If Not cmbFundCode.EditValue = "" Then
            LoadcmbBankCode3Col(cmbBankCode.Text.ToString(), entityPayment, sPaymentEntityFor, "Top")
        End If
    End Sub

    Private Sub cmbBankCode_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBankCode.EditValueChanged
        ' The account box always mirrors the value member of the selected lookup row, and
        ' btnToGrid_Click writes that box into qBankAccNo.
        txtBankAccountNo.Text = cmbBankCode.EditValue
    End Sub


    Private Sub txtTrAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTrAmount.Validating
        If txtTrAmount.Text <> "" Then
            ' Non-numeric text cancels validation, so focus stays in the box with the whole text
            ' selected for retyping.
            If Not IsNumeric(txtTrAmount.Text) Then
                MsgBox(MYLanguage.Str_NumericValueOnly, MsgBoxStyle.Critical, MYLanguage.Str_Error)
                e.Cancel = True
                txtTrAmount.SelectionStart = 0
                txtTrAmount.SelectionLength = txtTrAmount.Text.Length
                Exit Sub
            End If
            Dim dNum As Double = CDbl(txtTrAmount.Text)
            ' Valid input is rewritten in invariant format, for example 1234.5 becomes "1,234.50",
            ' and later CDbl calls parse this formatted text.
            txtTrAmount.Text = dNum.ToString("#,##0.00", System.Globalization.CultureInfo.InvariantCulture)
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            ' An empty table is rejected before any confirmation, so the services are never called
            ' with zero rows.
            If dtCapital.Rows.Count < 1 Then
                MessageBox.Show("No record. Please add in!", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim iAns As Integer
            ' Only company "IP" gets a three-way choice: Yes uses CapitalInjectionDriver, No uses
            ' CapitalInjectionToUOT, and Cancel does nothing.
            If g_CurrentCompanyID = "IP" Then
                iAns = MessageBox.Show("Are you sure to upload all?" + Chr(13) + Chr(10) _
                                       + "Yes - Upload to back office" + Chr(13) + Chr(10) _
                                       + "No - Upload for Bank Reconciliation" + Chr(13) + Chr(10) _
                                       + "Cancel - Exit", MYLanguage.Hdr_SaveConfirmation, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If iAns = Windows.Forms.DialogResult.Yes Then
                    Dim iCntSuccess As Integer = 0
                    ShowWaitForm(True)
                    ' iCntSuccess is passed to the service and reported afterwards, so a partial
                    ' failure shows the error box first and then the saved count.
                    If Not FendarenServices.CapitalService.CapitalInjectionDriver(dtCapital, iCntSuccess) Then
                        MessageBox.Show(iCntSuccess.ToString & " records uploaded. But other failed.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    ' The grid is rebound to dtCapital so it reflects the table after the upload
                    ' call.
                    gcCapital.DataSource = dtCapital
                    ShowWaitForm(False)
                    MessageBox.Show(iCntSuccess.ToString & " " & MYLanguage.Str_RecordSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf iAns = Windows.Forms.DialogResult.No Then
                    Dim iCntSuccess As Integer = 0
                    ShowWaitForm(True)
                    If Not FendarenServices.CapitalService.CapitalInjectionToUOT(dtCapital, iCntSuccess) Then
                        MessageBox.Show(iCntSuccess.ToString & " records uploaded. But other failed.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    gcCapital.DataSource = dtCapital
                    ShowWaitForm(False)
                    MessageBox.Show(iCntSuccess.ToString & " " & MYLanguage.Str_RecordSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else

                iAns = MessageBox.Show(MYLanguage.Str_AreYouSureToUploadAll, MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' For other companies, anything but Yes leaves without uploading.
                If iAns <> DialogResult.Yes Then
                    Exit Sub
                End If

                Dim iCntSuccess As Integer = 0
                ShowWaitForm(True)
                If Not FendarenServices.CapitalService.CapitalInjectionDriver(dtCapital, iCntSuccess) Then
                    MessageBox.Show(iCntSuccess.ToString & " records uploaded. But others failed.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                gcCapital.DataSource = dtCapital
                ShowWaitForm(False)
                MessageBox.Show(iCntSuccess.ToString & " " & MYLanguage.Str_RecordSaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            ' The wait form is closed before the exception policy runs, so it does not stay on
            ' screen if the exception is rethrown.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Checks only that a fund, bank text and amount are present; sales charge, tax and exchange
    ''' rate are parsed later in btnToGrid_Click, where bad text raises an exception into its
    ''' handler.
    ''' </summary>
    Private Function ValidateCashInjWithdraw() As Boolean
        Try
            If cmbFundCode.EditValue = "" Or cmbBankCode.Text = "" Or txtTrAmount.Text = "" Then
                Return False
            End If

            Return True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub UcRPCashCapitalTrn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The cycle combo and the entry controls are prepared before the table is created and
            ' bound, so the grid binds to a table that already has its columns.
            QuickCMBLoad("STOCKCYCLE", cmbCycle, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 1)
            Initialize()
            ' CreateTemporaryTable adds named columns and must run only once per dtCapital,
            ' because adding an existing column name again throws.
            CreateTemporaryTable()
            gcCapital.DataSource = dtCapital
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpTradeDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTradeDate.EditValueChanged
        Try
            ' Accounting and settlement dates follow the trade date on every change, so edits to
            ' those two must come after the trade date is set.
            dtpAccountingDate.DateTime = dtpTradeDate.DateTime
            dtpSettleDate.DateTime = dtpTradeDate.DateTime
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CreateTemporaryTable()
        Try
            dtCapital.TableName = "dtCapital"

            ' Columns added without a type hold strings, while dates and amounts are typed so the
            ' grid sorts and formats them correctly.
            dtCapital.Columns.Add("qFundCode")
            dtCapital.Columns.Add("FundName")
            dtCapital.Columns.Add("qStockCode")
            dtCapital.Columns.Add("TradeDate", GetType(DateTime))
            dtCapital.Columns.Add("AccDate", GetType(DateTime))
            dtCapital.Columns.Add("SettleDate", GetType(DateTime))
            dtCapital.Columns.Add("BankCode")
            dtCapital.Columns.Add("qBankAccNo")
            dtCapital.Columns.Add("UnitFaceValue", GetType(Decimal))
            dtCapital.Columns.Add("SalesCharge", GetType(Decimal))
            dtCapital.Columns.Add("SalesChargeTax", GetType(Decimal))
            dtCapital.Columns.Add("FCGrossProceed", GetType(Decimal))
            dtCapital.Columns.Add("ExchangeRate", GetType(Decimal))
            dtCapital.Columns.Add("Remark")
            dtCapital.Columns.Add("AccType")
            dtCapital.Columns.Add("CustodianCode")
            dtCapital.Columns.Add("Upload")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnToGrid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnToGrid.Click
        Try

            If ValidateCashInjWithdraw() = False Then
                MessageBox.Show(MYLanguage.Str_ValidateFail, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' NewRow only creates a detached row; nothing reaches the table until Rows.Add, so
            ' each early exit below discards the row.
            Dim drow As DataRow = dtCapital.NewRow
            drow.Item(dtCapital.Columns("qFundCode")) = cmbFundCode.EditValue
            ' The fund name is looked up from the service by fund code and stored alongside it for
            ' display in the grid.
            drow.Item(dtCapital.Columns("FundName")) = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", cmbFundCode.EditValue, "")
            drow.Item(dtCapital.Columns("qStockCode")) = cmbCurrencyCode.EditValue
            drow.Item(dtCapital.Columns("TradeDate")) = dtpTradeDate.EditValue
            drow.Item(dtCapital.Columns("AccDate")) = dtpAccountingDate.EditValue
            drow.Item(dtCapital.Columns("SettleDate")) = dtpSettleDate.EditValue
            drow.Item(dtCapital.Columns("BankCode")) = cmbBankCode.Text
            drow.Item(dtCapital.Columns("qBankAccNo")) = txtBankAccountNo.Text
            ' Charges are stored as absolute values, so a minus typed by the user has no effect;
            ' only rgType decides the sign of the amounts.
            drow.Item(dtCapital.Columns("SalesCharge")) = Math.Abs(CDbl(txtSalesCharge.Text))
            drow.Item(dtCapital.Columns("SalesChargeTax")) = Math.Abs(CDbl(txtSalesChargeTax.Text))
            drow.Item(dtCapital.Columns("ExchangeRate")) = txtExchangeRate.EditValue
            drow.Item(dtCapital.Columns("Remark")) = txtRemark.Text
            drow.Item(dtCapital.Columns("CustodianCode")) = cmbCustodianCode.EditValue
            ' Each new row starts with Upload set to "Pending".
            drow.Item(dtCapital.Columns("Upload")) = "Pending"

            If rgType.SelectedIndex = 0 Then '[CAPITAL/INJECTION]
                drow.Item(dtCapital.Columns("UnitFaceValue")) = Math.Abs(CDbl(txtTrAmount.Text))
                ' Net amount divided by the exchange rate, rounded to 2 places: amount 1000,
                ' charge 10, tax 0.6 and rate 4 give (1000-10-0.6)/4 = 247.35.
                drow.Item(dtCapital.Columns("FCGrossProceed")) = Math.Round((Math.Abs(CDbl(txtTrAmount.Text)) - Math.Abs(CDbl(txtSalesCharge.Text)) - Math.Abs(CDbl(txtSalesChargeTax.Text))) / CDbl(txtExchangeRate.Text), 2)
            ElseIf rgType.SelectedIndex = 1 Then '[CAPITAL/WITHDRAWAL]
                ' A withdrawal negates both figures, so the same inputs give a face value of -1000
                ' and a gross proceed of -247.35.
                drow.Item(dtCapital.Columns("UnitFaceValue")) = -1 * Math.Abs(CDbl(txtTrAmount.Text))
                drow.Item(dtCapital.Columns("FCGrossProceed")) = -1 * Math.Round((Math.Abs(CDbl(txtTrAmount.Text)) - Math.Abs(CDbl(txtSalesCharge.Text)) - Math.Abs(CDbl(txtSalesChargeTax.Text))) / CDbl(txtExchangeRate.Text), 2)
            Else
                MessageBox.Show(MYLanguage.Str_ErrorTypeismissing, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The AccType code written to the row is "CAPT" for the first option and "INC" for the
            ' second.
            If rgAccountType.SelectedIndex = 0 Then
                drow.Item(dtCapital.Columns("AccType")) = "CAPT"
            ElseIf rgAccountType.SelectedIndex = 1 Then
                drow.Item(dtCapital.Columns("AccType")) = "INC"
            Else
                MessageBox.Show(MYLanguage.Str_ErrorAccountTypemissing, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            dtCapital.Rows.Add(drow)
            gvCapital.BestFitColumns()
            ' After the row is added the form is reinitialised and both radio groups go back to
            ' their first options for the next entry.
            Call Initialize()
            rgAccountType.SelectedIndex = 0
            rgType.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenFile_Click(sender As Object, e As EventArgs) Handles btnGenFile.Click
        Dim xlsApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            Dim o_Filepath As String = Nothing

            ' The dialog only picks the target path; the workbook is built in a new Excel instance
            ' after OK.
            Using FileDialog = New SaveFileDialog
                FileDialog.RestoreDirectory = True
                FileDialog.Filter = "Excel XLS Files(*.xls)|*.xls"
                FileDialog.FilterIndex = 3

                If FileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    xlsApp = New Microsoft.Office.Interop.Excel.Application
                    o_Filepath = FileDialog.FileName

                    Dim oDataSet As DataSet = New DataSet
                    Dim oDT As DataTable = New DataTable
                    Dim dtCapitalTRN As DataTable = New DataTable

                    Dim oExcelWorkBook As Microsoft.Office.Interop.Excel.Workbook
                    Dim oMissing As Object = System.Reflection.Missing.Value

                    ' New workbooks start with a single sheet, and AddNewSheet then adds another
                    ' and fills the one that becomes active.
                    xlsApp.SheetsInNewWorkbook = 1
                    With xlsApp
                        oExcelWorkBook = .Workbooks.Add(oMissing)

                        ' These columns set the header order of the template, which differs from
                        ' dtCapital; for example ExchangeRate comes after AccType and
                        ' SalesChargeTax is last.
                        dtCapitalTRN.Columns.Add(New DataColumn("FundCode", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("CurrencyCode", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("TradeDate", GetType(DateTime)))
                        dtCapitalTRN.Columns.Add(New DataColumn("AccDate", GetType(DateTime)))
                        dtCapitalTRN.Columns.Add(New DataColumn("SettleDate", GetType(DateTime)))
                        dtCapitalTRN.Columns.Add(New DataColumn("BankCode", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("BankAccount", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("Amount", GetType(Decimal)))
                        dtCapitalTRN.Columns.Add(New DataColumn("SalesCharge", GetType(Decimal)))
                        dtCapitalTRN.Columns.Add(New DataColumn("Remark", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("AccType", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("ExchangeRate", GetType(Decimal)))
                        dtCapitalTRN.Columns.Add(New DataColumn("CustodianCode", GetType(String)))
                        dtCapitalTRN.Columns.Add(New DataColumn("SalesChargeTax", GetType(Decimal)))

                        'Add Sample row
                        Dim drCapital As DataRow = dtCapitalTRN.NewRow
                        ' A single sample row shows the expected shape of each field, with
                        ' placeholder codes, zero amounts, rate 1 and today's back-office business
                        ' date from GetBoBizDate(0, 0).
                        drCapital("FundCode") = "N/A"
                        drCapital("CurrencyCode") = "CAP*MYR"
                        drCapital("TradeDate") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        drCapital("AccDate") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        drCapital("SettleDate") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        drCapital("BankCode") = "N/A"
                        drCapital("BankAccount") = "N/A"
                        drCapital("Amount") = 0
                        drCapital("SalesCharge") = 0
                        drCapital("SalesChargeTax") = 0
                        drCapital("Remark") = ""
                        drCapital("AccType") = "CAPT/INC"
                        drCapital("ExchangeRate") = 1
                        drCapital("CustodianCode") = ""
                        dtCapitalTRN.Rows.Add(drCapital)
                        AddNewSheet(xlsApp, dtCapitalTRN, True, "CAPITAL", 1)

                        .Caption = "Capital Injection And Withdrawal"
                        ' Excel is shown and handed to the user so the sheet can be seen before it
                        ' is saved and closed below.
                        .Visible = True
                        .WindowState = Excel.XlWindowState.xlMaximized
                        .UserControl = True
                    End With

                    If Not o_Filepath Is Nothing Then

                        If Not o_Filepath.Trim = "" Then

                            ' Alerts are turned off so that overwriting an existing file does not
                            ' stop on an Excel prompt.
                            oExcelWorkBook.Application.DisplayAlerts = False
                            ' xlWorkbookNormal saves in the classic .xls format that matches the
                            ' dialog filter.
                            oExcelWorkBook.SaveAs(o_Filepath, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, oMissing, oMissing,
                                                  oMissing, oMissing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive,
                                                  oMissing, oMissing, oMissing, oMissing, oMissing)

                        End If

                    End If

                    ' The workbook is closed with changes saved and Excel is quit before the COM
                    ' references are released, so no Excel process is left behind by this path.
                    oExcelWorkBook.Close(True, oMissing, oMissing)
                    xlsApp.Quit()

                    releaseObject(oExcelWorkBook)
                    releaseObject(xlsApp)

                    MessageBox.Show("Your File Is successfully saved " & o_Filepath)

                End If

            End Using

        Catch ex As Exception
            ' On failure the message is shown, Excel is quit without saving and the Excel
            ' application reference is released.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' xlsApp is only set once the dialog returned OK, so a failure before that point has
            ' no Excel instance to quit.
            If xlsApp IsNot Nothing Then
                xlsApp.DisplayAlerts = False
                xlsApp.Quit()
            End If
            releaseObject(xlsApp)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a DataTable to the active sheet of the given Excel instance, with the header on
    ''' v_iHeaderRow and the data on the rows below it.
    ''' </summary>
    Public Sub AddNewSheet(ByVal Excel As Microsoft.Office.Interop.Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)

        If v_bAddNewSheet = True Then
            ' Sheets.Add inserts the new sheet and makes it active, which is the sheet renamed and
            ' filled below.
            Excel.Sheets.Add()
        End If

        Excel.ActiveSheet.Name = v_sSheetName
        Call WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow, 1)

        Dim cRng As Microsoft.Office.Interop.Excel.Range
        ' The + binds tighter than &, so header row 1 gives "A2", the row right under the header.
        cRng = Excel.Range("A" & v_iHeaderRow + 1)

        'cell to resize (1 base), number of rows, number of columns
        If Not v_Dt.Rows.Count = 0 Then
            ' With the one-row, 14-column template table this becomes A2:N2; an empty table leaves
            ' just A2.
            cRng = cRng.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If

        ' Assigning the whole array to the range writes every cell in one call rather than one
        ' call per cell.
        cRng.Value = ConvertDTToArray(v_Dt)
        ' Columns are autofitted after the data is written, so the widths account for both the
        ' headers and the values.
        Excel.Columns.AutoFit()
    End Sub

End Class
