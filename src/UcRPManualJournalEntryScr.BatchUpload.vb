' Imports one spreadsheet of manual journal lines into the ledger grid table dtMJTrn when the
' batch upload button is clicked. The handler locks the entry groups, asks for a file, finds the
' row whose column A cell reads exactly FundCode, and reads every following row up to the first
' blank column A cell. Each row is checked for amount shape, then against fund, asset account
' type, GL code and currency lookups, then for fund-currency GL rules, and optionally for
' sufficient cash balance. Each failing check shows a message and stops before anything is added.
' Only when every check passes are the rows copied into dtMJTrn with a composed ledger code, and
' the fund and optional groups reopened.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports FendarenServiceRef

Partial Public Class UcRPManualJournalEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        ' Declared outside the Try so the Finally block can dispose them on every exit path,
        ' including the Exit Sub and Exit Try branches.
        Dim wb As Workbook = Nothing
        Dim oFD As OpenFileDialog = Nothing
        Try
            Dim sFile As String

            wb = New Workbook


            ' These controls are disabled before the dialog opens. Only the success path at the
            ' end re-enables grpFund and grpOptional, so they stay disabled after a cancel or a
            ' failed check. grpLedger and btnSingleEntry stay disabled even after success.
            grpFund.Enabled = False
            grpLedger.Enabled = False
            grpOptional.Enabled = False
            btnSingleEntry.Enabled = False

            chkPymtJournal.Visible = True
            chkPymtJournal.Checked = False

            oFD = New OpenFileDialog

            oFD.ShowDialog()

            ' A cancelled dialog leaves FileName empty; Exit Try skips to Finally without touching
            ' dtMJTrn.
            If oFD.FileName = "" Then Exit Try

            sFile = oFD.FileName


            ' Rows already in the grid are dropped as soon as a file is chosen, so a later failed
            ' check leaves the grid empty rather than restoring the old rows.
            dtMJTrn.Rows.Clear()

            wb.LoadDocument(sFile)

            'batchupload culture
            wb.Options.Culture = System.Globalization.CultureInfo.CurrentCulture

            Dim row_fr As Integer = 0
            Dim iRow As Integer = 1
            Dim rowLastNumber As Integer = 1

            ' The starting value is replaced at the assignment after the blank-cell scan.
            Dim row_to As Integer = wb.Worksheets.ActiveWorksheet.Rows.LastUsedIndex

            Dim sr As SearchOptions = New SearchOptions
            sr.SearchBy = SearchBy.Columns
            sr.SearchIn = SearchIn.Values
            sr.MatchEntireCellContents = True

            ' Only the first exact, whole-cell match in column A is used; the data starts on the
            ' row below it.
            For Each search In wb.Worksheets.ActiveWorksheet.Columns("A").Search("FundCode", sr)

                row_fr = search.RowIndex + 1

                Exit For
            Next search

            ' A match at row index r gives row_fr = r + 1, which is at least 1, so 0 can only mean
            ' no header was found.
            If row_fr = 0 Then
                XtraMessageBox.Show("Column Name Fund Code Not found. Invalid format.")
                Exit Sub
            End If

            rowLastNumber = row_fr


            ' Walks down column A until the first blank cell. Example: header in A3 (index 2)
            ' gives row_fr = 3; if A4 to A6 are filled and A7 is blank, rowLastNumber ends at 6
            ' and rows 3 to 5 are read.
            Do
                If wb.Worksheets.ActiveWorksheet.Columns("A").Item(rowLastNumber).DisplayText.Trim.ToString <> "" Then
                    rowLastNumber += 1
                Else : Exit Do
                End If
            Loop

            row_to = rowLastNumber

            ' Equal values mean the cell directly under the header is blank.
            If row_to = row_fr Then
                XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
                Exit Try
            End If

            ' All four lookups are fetched once before the row loop, and the checks below compare
            ' against them in memory. GL codes are limited to rows with BlockFlag = 0.
            Dim dsFunds As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
            dsFunds = FendarenServices.UtilityService.GetDynamicData("select qFundCode, FundPrefix, FundCurrency from aaAAAFundSdf")

            Dim dsAssetAccType As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
            dsAssetAccType = FendarenServices.UtilityService.GetDynamicData("SELECT qAssetAccType FROM BoAAAGLAssetCodeSdf")

            Dim dsGLCode As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
            dsGLCode = FendarenServices.UtilityService.GetDynamicData("SELECT qGLCode FROM BoAAAGLChartSdf where BlockFlag = 0")

            Dim dsCurrency As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
            dsCurrency = FendarenServices.UtilityService.GetDynamicData("select qCurrencyCode from aaAAACurrencySdf")

            Dim dtRawDataMJTrn As New DataTable
            dtRawDataMJTrn.Columns.Add("RowNum", Type.GetType("System.Int64"))
            dtRawDataMJTrn.Columns.Add("FundCode", Type.GetType("System.String"))
            dtRawDataMJTrn.Columns.Add("AssetAccType", Type.GetType("System.String"))
            dtRawDataMJTrn.Columns.Add("GlCode", Type.GetType("System.String"))
            dtRawDataMJTrn.Columns.Add("DebitAmount", Type.GetType("System.Decimal"))
            dtRawDataMJTrn.Columns.Add("CreditAmount", Type.GetType("System.Decimal"))
            dtRawDataMJTrn.Columns.Add("Description", Type.GetType("System.String"))
            dtRawDataMJTrn.Columns.Add("Currency", Type.GetType("System.String"))

            ' Sheet columns map as A fund, B asset account type, C GL code, D debit, E credit, F
            ' description, G currency. iSheetRow + 1 turns the zero-based index into the row
            ' number shown in the spreadsheet.
            For iSheetRow As Integer = row_fr To row_to - 1

                ' IsNumeric of an empty string is False, so a blank debit or credit cell fails
                ' here; the unused side must hold 0.
                If Not IsNumeric(wb.Worksheets.ActiveWorksheet.Columns("D").Item(iSheetRow).DisplayText.Trim.ToString) Or Not IsNumeric(wb.Worksheets.ActiveWorksheet.Columns("E").Item(iSheetRow).DisplayText.Trim.ToString) Then
                    XtraMessageBox.Show("Please make sure Debit And Credit data only consist of numbers. Row: " & iSheetRow + 1, "Invalid Debit and Credit")
                    Exit Sub
                End If

                ' Together with the next check, this requires exactly one of debit and credit to
                ' be non-zero.
                If CDec(wb.Worksheets.ActiveWorksheet.Columns("D").Item(iSheetRow).DisplayText.Trim.ToString) = 0 And CDec(wb.Worksheets.ActiveWorksheet.Columns("E").Item(iSheetRow).DisplayText.Trim.ToString) = 0 Then
                    XtraMessageBox.Show("Please make sure Debit And Credit are Not zero. Row: " & iSheetRow + 1, "Debit and Credit Zero")
                    Exit Sub
                End If
                If CDec(wb.Worksheets.ActiveWorksheet.Columns("D").Item(iSheetRow).DisplayText.Trim.ToString) <> 0 And CDec(wb.Worksheets.ActiveWorksheet.Columns("E").Item(iSheetRow).DisplayText.Trim.ToString) <> 0 Then
                    XtraMessageBox.Show("Please make sure both Debit And Credit don't have amount at the same row. Row: " & iSheetRow + 1, "Both Debit and Credit have amount")
                    Exit Sub
                End If

                ' An asset type cell displaying 0 is stored as 000; RowNum keeps the spreadsheet
                ' row number for the error messages.
                dtRawDataMJTrn.Rows.Add(iSheetRow + 1, wb.Worksheets.ActiveWorksheet.Columns("A").Item(iSheetRow).DisplayText.Trim.ToString, IIf(wb.Worksheets.ActiveWorksheet.Columns("B").Item(iSheetRow).DisplayText.Trim.ToString = "0", "000", wb.Worksheets.ActiveWorksheet.Columns("B").Item(iSheetRow).DisplayText.Trim.ToString), wb.Worksheets.ActiveWorksheet.Columns("C").Item(iSheetRow).DisplayText.Trim.ToString,
                                        CDec(wb.Worksheets.ActiveWorksheet.Columns("D").Item(iSheetRow).DisplayText.Trim.ToString), CDec(wb.Worksheets.ActiveWorksheet.Columns("E").Item(iSheetRow).DisplayText.Trim.ToString), wb.Worksheets.ActiveWorksheet.Columns("F").Item(iSheetRow).DisplayText.Trim.ToString, wb.Worksheets.ActiveWorksheet.Columns("G").Item(iSheetRow).DisplayText.Trim.ToString)

            Next


            ' Selects raw rows whose fund code has no exact, case-sensitive match in qFundCode.
            ' The Count guard is needed because CopyToDataTable throws on an empty sequence.
            ' ToTable(False, …) keeps duplicates, so a bad code is listed once per row.
            Dim dt1 = (From table1 In dtRawDataMJTrn.AsEnumerable() Where Not dsFunds.AsEnumerable().Any(Function(f) f("qFundCode").ToString = table1("FundCode").ToString) Select table1).Select(Function(table1) table1)
            Dim dtInvalidFundCode As New DataTable
            If dt1.Count > 0 Then

                dtInvalidFundCode = dt1.CopyToDataTable.DefaultView.ToTable(False, "FundCode", "RowNum")
            End If

            If dtInvalidFundCode.Rows.Count > 0 Then
                Dim sInvalidFundCode As String = ""
                For iRow = 0 To dtInvalidFundCode.Rows.Count - 1
                    ' Entries are joined with commas, with none after the last one.
                    sInvalidFundCode = sInvalidFundCode & dtInvalidFundCode(iRow)("RowNum") & " - Fund Code:  " & dtInvalidFundCode(iRow)("FundCode") & IIf(iRow = dtInvalidFundCode.Rows.Count - 1, "", ", ")
                Next
                XtraMessageBox.Show(MYLanguage.Str_InvalidFundCode & sInvalidFundCode, "Invalid Portfolio Fund Code")
                ' The four lookup checks run in a fixed order, and each stops the upload on
                ' failure. A file with both a bad fund and a bad currency reports only the fund.
                Exit Sub
            End If


            ' Same pattern as the fund check, matched on qAssetAccType after the 0 to 000 change.
            Dim dt2 = (From table1 In dtRawDataMJTrn.AsEnumerable() Where Not dsAssetAccType.AsEnumerable().Any(Function(a) a("qAssetAccType").ToString = table1("AssetAccType").ToString) Select table1).Select(Function(table1) table1)
            Dim dtInvalidAssetAccType As New DataTable
            If dt2.Count > 0 Then

                dtInvalidAssetAccType = dt2.CopyToDataTable.DefaultView.ToTable(False, "AssetAccType", "RowNum")
            End If

            If dtInvalidAssetAccType.Rows.Count > 0 Then
                Dim sInvalidAssetAccType As String = ""
                For iRow = 0 To dtInvalidAssetAccType.Rows.Count - 1
                    sInvalidAssetAccType = sInvalidAssetAccType & dtInvalidAssetAccType(iRow)("RowNum") & " - Asset Account Type: " & dtInvalidAssetAccType(iRow)("AssetAccType") & IIf(iRow = dtInvalidAssetAccType.Rows.Count - 1, "", ", ")
                Next
                XtraMessageBox.Show(MYLanguage.Str_MJInvalidAssetAccType & sInvalidAssetAccType, "Invalid Asset Account Type")
                Exit Sub
            End If

            ' A GL code missing from the chart, or present only with a non-zero BlockFlag, is
            ' reported here.
            Dim dt3 = (From table1 In dtRawDataMJTrn.AsEnumerable() Where Not dsGLCode.AsEnumerable().Any(Function(g) g("qGLCode").ToString = table1("GlCode").ToString) Select table1).Select(Function(table1) table1)
            Dim dtInvalidGLCode As New DataTable
            If dt3.Count > 0 Then

                dtInvalidGLCode = dt3.CopyToDataTable.DefaultView.ToTable(False, "GlCode", "RowNum")
            End If

            If dtInvalidGLCode.Rows.Count > 0 Then
                Dim sInvalidGLCode As String = ""
                For iRow = 0 To dtInvalidGLCode.Rows.Count - 1
                    sInvalidGLCode = sInvalidGLCode & dtInvalidGLCode(iRow)("RowNum") & " - GL Code: " & dtInvalidGLCode(iRow)("GlCode") & IIf(iRow = dtInvalidGLCode.Rows.Count - 1, "", ", ")
                Next
                XtraMessageBox.Show(MYLanguage.Str_InvalidGLCode & sInvalidGLCode, "Invalid GL Code")
                Exit Sub
            End If

            ' Currency codes are matched exactly against qCurrencyCode.
            Dim dt4 = (From table1 In dtRawDataMJTrn.AsEnumerable() Where Not dsCurrency.AsEnumerable().Any(Function(c) c("qCurrencyCode").ToString = table1("Currency").ToString) Select table1).Select(Function(table1) table1)
            Dim dtInvalidCurr As New DataTable
            If dt4.Count > 0 Then
                dtInvalidCurr = dt4.CopyToDataTable.DefaultView.ToTable(False, "Currency", "RowNum")
            End If

            If dtInvalidCurr.Rows.Count > 0 Then
                Dim sInvalidCurr As String = ""
                For iRow = 0 To dtInvalidCurr.Rows.Count - 1
                    sInvalidCurr = sInvalidCurr & dtInvalidCurr(iRow)("RowNum") & " - Currency Code: " & dtInvalidCurr(iRow)("Currency") & IIf(iRow = dtInvalidCurr.Rows.Count - 1, "", ", ")
                Next
                XtraMessageBox.Show(MYLanguage.Str_InvalidCurrencyCode & sInvalidCurr, "Invalid Currency Code")
                Exit Sub
            End If

            Dim sGLCurrencyNotAllowed As String = ""
            For iRow = 0 To dtRawDataMJTrn.Rows.Count - 1
                Dim sGLPrefix As String() = New String() {"1", "6", "7", "8", "9"}
                ' The fund check above guarantees a match, so FirstOrDefault returns a row here.
                Dim sFundCurrency As String = dsFunds.Select("qFundCode='" & dtRawDataMJTrn(iRow)("FundCode") & "'").FirstOrDefault()("FundCurrency").ToString
                ' Flags a row when its GL code starts with 1, 6, 7, 8 or 9, is not 999999, and its
                ' currency differs from the fund's. Example: GL 610000 in EUR for a USD fund is
                ' flagged, while 510000 is not tested here.
                If sGLPrefix.Any(Function(s) dtRawDataMJTrn(iRow)("GLCode").ToString.Substring(0, 1).StartsWith(s)) And dtRawDataMJTrn(iRow)("GLCode") <> "999999" And dtRawDataMJTrn(iRow)("Currency") <> sFundCurrency Then
                    sGLCurrencyNotAllowed = sGLCurrencyNotAllowed & "Row " & dtRawDataMJTrn(iRow)("RowNum") & " - GL Code: " & dtRawDataMJTrn(iRow)("GlCode") & " | Fund Code: " & dtRawDataMJTrn(iRow)("FundCode") & " | Fund Curr: " & sFundCurrency & " | GL Curr: " & dtRawDataMJTrn(iRow)("Currency") & IIf(iRow = dtRawDataMJTrn.Rows.Count - 1, "", System.Environment.NewLine)
                End If

            Next


            If sGLCurrencyNotAllowed <> "" Then
                XtraMessageBox.Show("GL Code start with 1, 6, 7, 8 and 9 (except 999999) must be Fund Currency. " & System.Environment.NewLine & sGLCurrencyNotAllowed, "Invalid GL Currency")
                Exit Sub
            End If

            ' The cash check runs only when sAllowNegativeBankBalance holds exactly the string
            ' False.
            If sAllowNegativeBankBalance = "False" Then
                Dim dtDistinctGL As New DataTable
                dtDistinctGL.Columns.Add("FundCode", Type.GetType("System.String"))
                dtDistinctGL.Columns.Add("GlCode", Type.GetType("System.String"))
                dtDistinctGL.Columns.Add("Currency", Type.GetType("System.String"))

                ' The filter limits the distinct list to GL codes starting with 5. Later loops
                ' index dtRawDataMJTrn directly rather than through its view, so every row is
                ' still posted.
                dtRawDataMJTrn.DefaultView.RowFilter = "GLCode Like '5%'"
                ' Passing True gives one row per distinct fund, GL code and currency combination.
                dtDistinctGL = dtRawDataMJTrn.DefaultView.ToTable(True, "FundCode", "GLCode", "Currency")

                Dim iGLCash As Integer = 0
                Dim sErrorMsg As String = ""
                For iRow = 0 To dtDistinctGL.Rows.Count - 1
                    Dim dec_TotalDebit As Double = 0
                    Dim dec_TotalCredit As Double = 0
                    Dim decFundGLBal As Double

                    ' The totals cover every row with the same fund, GL code and currency. Sum
                    ' returns DBNull when no row matches, which the guards below turn into 0.
                    Dim rowSumDebit As Object = dtRawDataMJTrn.Compute("Sum(DebitAmount)", "GlCode = '" & dtDistinctGL(iRow)("GlCode") & "' And Currency = '" & dtDistinctGL(iRow)("Currency") & "' And FundCode = '" & dtDistinctGL(iRow)("FundCode") & "'")
                    Dim rowSumCredit As Object = dtRawDataMJTrn.Compute("Sum(CreditAmount)", "GlCode = '" & dtDistinctGL(iRow)("GlCode") & "' And Currency = '" & dtDistinctGL(iRow)("Currency") & "' And FundCode = '" & dtDistinctGL(iRow)("FundCode") & "'")

                    If rowSumDebit IsNot DBNull.Value Then
                        dec_TotalDebit = Convert.ToDouble(rowSumDebit)
                    End If
                    If rowSumCredit IsNot DBNull.Value Then
                        dec_TotalCredit = Convert.ToDouble(rowSumCredit)
                    End If

                    Dim dec_NetAmt As Double = dec_TotalDebit - dec_TotalCredit

                    ' Only a net outflow is compared with the balance. Example: credits of 1000
                    ' and 500 with no debit give −1500; a balance of 1200 is below 1500, so the
                    ' combination is reported.
                    If dec_NetAmt < 0 Then

                        decFundGLBal = FendarenServices.AccountingService.GetFundBizDateBankBal(dtDistinctGL(iRow)("FundCode"), dtDistinctGL(iRow)("GlCode"), dtDistinctGL(iRow)("Currency"))

                        If decFundGLBal < Math.Abs(dec_NetAmt) Then
                            If sErrorMsg = "" Then
                                sErrorMsg = "Fund Code: " & dtDistinctGL(iRow)("FundCode") & " - GL Code: " & dtDistinctGL(iRow)("Currency") & "-" & dtDistinctGL(iRow)("GlCode") & " - Avaialble Cash: " & decFundGLBal.ToString("N2")
                            Else
                                sErrorMsg = sErrorMsg & vbCrLf & "Fund Code: " & dtDistinctGL(iRow)("FundCode") & " - GL Code: " & dtDistinctGL(iRow)("Currency") & "-" & dtDistinctGL(iRow)("GlCode") & " - Avaialble Cash: " & decFundGLBal.ToString("N2")
                            End If
                            ' All failing combinations are collected first, so one message lists
                            ' every shortfall.
                            iGLCash += 1

                        End If
                    End If
                Next

                If iGLCash > 0 Then
                    XtraMessageBox.Show("Unable to create Ledger. Insufficient Cash Balance Detected!" & vbCrLf & sErrorMsg, "Insufficient Cash Balance", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            End If

            ' FillBatchUploadData
            For iRow = 0 To dtRawDataMJTrn.Rows.Count - 1

                Dim sNewRow As DataRow
                sNewRow = dtMJTrn.NewRow

                Dim drSDF As DataRow

                ' The fund row supplies FundPrefix for the composed ledger code.
                drSDF = CType(dsFunds.Select("qFundCode = '" & dtRawDataMJTrn(iRow)("FundCode") & "'"), DataRow())(0)

                sNewRow("FundCode") = dtRawDataMJTrn(iRow)("FundCode")
                ' Builds FundPrefix-CurrencyAssetType-GLCode. Example: prefix F1, USD, asset 000
                ' and GL 510000 give F1-USD000-510000.
                sNewRow("GLCode") = drSDF("FundPrefix") + "-" + dtRawDataMJTrn(iRow)("Currency") + dtRawDataMJTrn(iRow)("AssetAccType") + "-" + dtRawDataMJTrn(iRow)("GlCode")
                sNewRow("AssetAccCode") = dtRawDataMJTrn(iRow)("AssetAccType")
                sNewRow("Account") = dtRawDataMJTrn(iRow)("GlCode")
                sNewRow("Debit") = dtRawDataMJTrn(iRow)("DebitAmount")
                sNewRow("Credit") = dtRawDataMJTrn(iRow)("CreditAmount")
                sNewRow("Description") = dtRawDataMJTrn(iRow)("Description")
                sNewRow("GL") = dtRawDataMJTrn(iRow)("GlCode")
                sNewRow("Currency") = dtRawDataMJTrn(iRow)("Currency")

                dtMJTrn.Rows.Add(sNewRow)

            Next

            CType(gcLedger.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            grpFund.Enabled = True

            grpOptional.Enabled = True

            ' Fund and currency come from each uploaded row, so the single-entry selectors stay
            ' locked.
            CmbFundCode.Enabled = False
            CmbCurrency.Enabled = False

            CalculateChecking()

            gvcolSelection.Visible = False
        Catch ex As Exception
            'No clean result, only use garbage collector
            GC.Collect()
            GC.WaitForPendingFinalizers()

            ' On any exception, garbage collection is forced and the xlApp COM object is released.
            ' The exception is rethrown only when ExceptionPolicy says so for PresentationPolicy.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
            System.Runtime.InteropServices.Marshal.FinalReleaseComObject(xlApp)

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Runs after success, after each Exit Sub or Exit Try inside the Try, and after the
            ' Catch.
            If oFD IsNot Nothing Then oFD.Dispose()
            If wb IsNot Nothing Then wb.Dispose()
        End Try

    End Sub
End Class
