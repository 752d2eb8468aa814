' Loads bond transactions from an .xlsx sheet into a grid, checks each row against reference
' lookups, then sends the grid's table to a bond service and shows the rows it returns under the
' exception query. btnBatchUpload_Click builds the column schema with AddDTColumn, and
' CheckAndImportExceltoDT fills it row by row, stopping at the first bad row. Only when the ByRef
' b_import flag comes back True does the table become the grid's DataSource, which btnUpload_Click
' later hands to the service. GenerateFile writes a one-row template whose columns A to U are in
' the order the import reads them, and ShowWaitForm brackets the slow steps.
Imports DevExpress.Data
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports System.Globalization
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices


''' <summary>
''' The grid control gcBatchBondUpload holds the imported table between the import and upload
''' buttons, so the upload sends whatever the grid is bound to at that moment.
''' </summary>
Public Class UCRPBondBatchUpload

    ''' <summary>
    ''' Picks a workbook, imports its first sheet into a fresh table and binds it to the grid only
    ''' if every row passed validation; otherwise the grid keeps its earlier data.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        Try
            Dim dialog As New OpenFileDialog()
            Dim dt As New DataTable
            Dim b_import As Boolean = False

            ' The dialog result is not checked; a cancelled dialog leaves FileName empty, and the
            ' test below then skips the load.
            dialog.ShowDialog()
            If dialog.FileName <> "" And dialog.FileName <> Nothing Then
                Dim s_filePath As String = dialog.FileName
                Using workBook As New Workbook()

                ' The file is always parsed as Xlsx, whatever its extension.
                workBook.LoadDocument(dialog.FileName, DocumentFormat.Xlsx)
                ' Makes the workbook format cell values in the current culture, the same culture
                ' that the later CDate and CDbl conversions of those strings use.
                workBook.Options.Culture = CultureInfo.CurrentCulture

                dt.TableName = "FOBondUpload"
                ' The schema has to exist before the import, because every row value is set by
                ' column name and an unknown name throws.
                AddDTColumn(dt)
                ' b_import is passed ByRef and set by the import; on an early exit the partly
                ' filled table is simply dropped.
                CheckAndImportExceltoDT(dt, 1, workBook, b_import)
                If b_import = True Then
                    gcBatchBondUpload.DataSource = dt
                    gvBatchBondUpload.BestFitColumns()
                    gvBatchBondUpload.OptionsView.ColumnAutoWidth = False
                    MessageBox.Show(MYLanguage.Str_ImportDone, MYLanguage.Hdr_Done)
                End If
                End Using
            End If
        Catch ex As Exception
            ' An exception thrown during the import, such as CDate failing on a date cell, can
            ' leave the wait form open, so it is closed here before the policy decides.
            ShowWaitForm(False)
            ' The policy's return value decides whether the exception is rethrown to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Walks rows 2 onward of the first sheet, reads columns A to U, validates them and adds one
    ''' DataRow per sheet row. The first invalid row closes the wait form, shows which row and value
    ''' failed, sets b_import False and exits. Rows already added stay in DT but are never shown.
    ''' </summary>
    Private Sub CheckAndImportExceltoDT(ByRef DT As DataTable, ByVal DataCase As Integer, ByVal SourceWB As DevExpress.Spreadsheet.Workbook, ByRef b_import As Boolean)
        Dim s_FundCode As String
        Dim s_stkcode As String
        Dim s_trancode As String
        Dim s_ptype As String
        Dim s_cpcode As String
        Dim s_tempstr As String
        Dim s_settCurrency As String
        Dim s_unitFaceValue As String
        Dim s_grossProceed As String
        Dim s_netProceed As String
        Dim s_accInt As String

        ShowWaitForm(True)

        ' A COUNTA formula in Z1 counts the non-empty cells in column A, header included. The
        ' Calculate call below is needed so Z1's Value holds the result before it is read.
        SourceWB.Worksheets.Item(0).Range.Item("Z1").Formula = "=COUNTA(A:A)"
        SourceWB.Worksheets(0).Calculate()

        ' The upper bound is read once. With a header and five data rows, Z1 is 6 and the loop
        ' visits rows 2 to 6; blanks inside column A lower the count and so cut off rows at the
        ' end.
        For RecCount As Integer = 2 To CInt(SourceWB.Worksheets.Item(0).Range.Item("Z1").Value.ToString)
            ' The loop also stops at the first row whose column B is empty, even when column A
            ' counts further rows.
            If SourceWB.Range("B" & CStr(RecCount)).Value = Nothing Then
                Exit For
            End If

            ' The new row is added to DT only at the end of the loop body, so a row that fails a
            ' check is never added.
            Dim dRow As DataRow = DT.NewRow

            s_FundCode = SourceWB.Range("A" & CStr(RecCount)).Value.ToString()
            ' GetDesc looks up the value in a reference table, and a result of "0" is treated as
            ' no match. The same pattern checks stock, counterparty and currency below.
            If UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", s_FundCode, "") = "0" Then
                ' The wait form is closed before each error box so the message is not hidden
                ' behind it. Every failure branch below repeats this close, message, flag and exit
                ' order.
                ShowWaitForm(False)
                MessageBox.Show("Invalid Fund Code at Row " & RecCount.ToString & " - " & s_FundCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            dRow.Item("qFundCode") = s_FundCode

            s_stkcode = SourceWB.Range("B" & CStr(RecCount)).Value.ToString()
            If UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", s_stkcode, "") = "0" Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid StockCode at Row " & RecCount.ToString & " - " & s_stkcode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            dRow.Item("qStockCode") = s_stkcode

            ' Uppercasing lets lower-case codes pass. Only the seven listed codes are accepted,
            ' and the chosen code later picks the sign rules in the Select Case.
            s_trancode = SourceWB.Range("C" & CStr(RecCount)).Value.ToString().ToUpper
            If Not (s_trancode = "BP" Or s_trancode = "BS" Or s_trancode = "BM" Or s_trancode = "TP" Or s_trancode = "TS" Or s_trancode = "TM" Or s_trancode = "BI") Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Tran Code at Row " & RecCount.ToString & " - " & s_trancode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            dRow.Item("qTrnCode") = s_trancode
            ' Every row imported here gets transaction method 2.
            dRow.Item("qTranMethod") = 2

            s_ptype = SourceWB.Range("D" & CStr(RecCount)).Value.ToString().ToUpper
            If s_ptype <> "BND" Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Product Type at Row " & RecCount.ToString & " - " & s_ptype, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            End If
            dRow.Item("qProductType") = s_ptype

            s_cpcode = SourceWB.Range("E" & CStr(RecCount)).Value.ToString()
            ' The literal "N/A" skips the lookup. Any other counterparty must exist and match the
            ' extra filter restricting qCPType to 1 or 3.
            If s_cpcode = "N/A" Then
                dRow.Item("qCPCode") = s_cpcode
            Else
                If UtilityService.GetDesc("qCPCode", "aaAAACounterPartySdf", "qCPCode", s_cpcode, " AND qCPType in (1,3)") = "0" Then
                    ShowWaitForm(False)
                    MessageBox.Show("Invalid Counterparty at Row " & RecCount.ToString & " - " & s_cpcode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    b_import = False
                    Exit Sub
                Else
                    dRow.Item("qCPCode") = s_cpcode
                End If
            End If

            s_tempstr = SourceWB.Range("F" & CStr(RecCount)).Value.ToString()
            ' The three date columns are not validated first, so text CDate cannot parse throws
            ' out of this method and reaches the caller's Catch, with no row number shown.
            dRow.Item("AccDate") = CDate(s_tempstr)

            s_tempstr = SourceWB.Range("G" & CStr(RecCount)).Value.ToString()
            dRow.Item("TradeDate") = CDate(s_tempstr)

            s_tempstr = SourceWB.Range("H" & CStr(RecCount)).Value.ToString()
            dRow.Item("SettleDate") = CDate(s_tempstr)

            s_tempstr = SourceWB.Range("I" & CStr(RecCount)).Value.ToString()
            ' The trade date is read again from column G for this check. Only a maturity strictly
            ' earlier than the trade date fails, so equal dates pass. The error message shows the
            ' first 11 characters of the cell text.
            If CDate(s_tempstr) < CDate(SourceWB.Range("G" & CStr(RecCount)).Value.ToString()) Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Maturity Date at Row " & RecCount.ToString & ": " & Strings.Left(s_tempstr, 11) & vbCrLf + vbCrLf & "Maturity Date should be larger than Trade Date", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("MaturityDate") = CDate(s_tempstr)
            End If

            s_settCurrency = SourceWB.Range("J" & CStr(RecCount)).Value.ToString.ToUpper()
            ' The lookup uses a trimmed copy of the code, while the value stored in the row is the
            ' uppercased cell text.
            If UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", Trim(UCase(s_settCurrency)), "") = "0" Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Currency at Row " & RecCount.ToString & " - " & s_settCurrency, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("SettCurrency") = s_settCurrency
            End If

            s_unitFaceValue = SourceWB.Range("K" & CStr(RecCount)).Value.ToString()
            ' IsNumeric guards the CDbl conversion below. A value that passes is rounded to 2
            ' places away from zero, so 0.125 becomes 0.13.
            If IsNumeric(s_unitFaceValue) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Unit Face Value at Row " & RecCount.ToString & " - " & s_unitFaceValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("UnitFaceValue") = System.Math.Round(CDbl(s_unitFaceValue), 2, MidpointRounding.AwayFromZero)
            End If

            s_tempstr = SourceWB.Range("L" & CStr(RecCount)).Value.ToString()
            If IsNumeric(s_tempstr) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Tran Price at Row " & RecCount.ToString & " - " & s_tempstr, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                ' The price keeps 9 decimal places, as does the exchange rate below.
                dRow.Item("TranPrice") = System.Math.Round(CDbl(s_tempstr), 9, MidpointRounding.AwayFromZero)
            End If

            s_tempstr = SourceWB.Range("M" & CStr(RecCount)).Value.ToString()
            If IsNumeric(s_tempstr) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Exchange Rate at Row " & RecCount.ToString & " - " & s_tempstr, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("ExchgRateSF") = System.Math.Round(CDbl(s_tempstr), 9, MidpointRounding.AwayFromZero)
            End If

            ' Gross, net and accrued interest are stored rounded here, but the Select Case at the
            ' end overwrites all three with sign-adjusted values built from these same strings.
            s_grossProceed = SourceWB.Range("N" & CStr(RecCount)).Value.ToString()
            If IsNumeric(s_grossProceed) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Gross Proceed at Row " & RecCount.ToString & " - " & s_grossProceed, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("GrossProceed") = System.Math.Round(CDbl(s_grossProceed), 2, MidpointRounding.AwayFromZero)
            End If

            s_netProceed = SourceWB.Range("O" & CStr(RecCount)).Value.ToString()
            If IsNumeric(s_netProceed) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Net Proceed at Row " & RecCount.ToString & " - " & s_netProceed, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("NetProceed") = System.Math.Round(CDbl(s_netProceed), 2, MidpointRounding.AwayFromZero)
            End If

            s_accInt = SourceWB.Range("P" & CStr(RecCount)).Value.ToString()
            If IsNumeric(s_accInt) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Invalid Accrued Interest at Row " & RecCount.ToString & " - " & s_accInt, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                b_import = False
                Exit Sub
            Else
                dRow.Item("AccInt") = System.Math.Round(CDbl(s_accInt), 2, MidpointRounding.AwayFromZero)
            End If

            s_tempstr = SourceWB.Range("Q" & CStr(RecCount)).Value.ToString()
            ' The yield has no IsNumeric check, so non-numeric text throws from CDbl and reaches
            ' the caller's Catch.
            dRow.Item("YieldRate") = CDbl(s_tempstr)

            s_tempstr = SourceWB.Range("R" & CStr(RecCount)).Value.ToString()
            dRow.Item("LCD") = CDate(s_tempstr)

            s_tempstr = SourceWB.Range("S" & CStr(RecCount)).Value.ToString()
            dRow.Item("NCD") = CDate(s_tempstr)

            s_tempstr = SourceWB.Range("T" & CStr(RecCount)).Value.ToString()
            dRow.Item("qUniqueRef") = s_tempstr

            s_tempstr = SourceWB.Range("U" & CStr(RecCount)).Value.ToString()
            ' RecordSeq is an Integer column, so the cell text is converted when it is assigned;
            ' text that is not a whole number throws.
            dRow.Item("RecordSeq") = s_tempstr

            ' These columns have no source in the sheet and get fixed defaults, so every row
            ' carries a value in each of them.
            dRow.Item("NetProceedFC") = 0
            dRow.Item("SaleCostFC") = 0
            dRow.Item("SaleCostSC") = 0
            dRow.Item("BuyParcelID") = ""
            dRow.Item("InterestToMaturity") = 0
            dRow.Item("RolloverFlag") = 0
            dRow.Item("IslamicFlag") = 0
            dRow.Item("ExpBrokerageFee") = 0
            dRow.Item("ExpClearingFee") = 0
            dRow.Item("ExpStampDuty") = 0
            ' The column name contains a space and must match AddDTColumn exactly.
            dRow.Item("Exp Tax") = 0
            dRow.Item("ExpOtherFee") = 0
            dRow.Item("CorpExIncome") = 0
            dRow.Item("CorpExTax") = 0
            dRow.Item("CorpExFee") = 0
            dRow.Item("CorpExSettCurrency") = ""
            dRow.Item("OtherRef") = ""
            dRow.Item("ExercisePrice") = 0
            ' ExerciseDate and CallDate both get this fixed far-future date, parsed by CDate in
            ' the current culture.
            s_tempstr = "1-Jan-3000"
            dRow.Item("ExerciseDate") = CDate(s_tempstr)
            dRow.Item("CallDate") = CDate(s_tempstr)
            dRow.Item("NewStockCode") = ""
            dRow.Item("CurrencyPair") = ""
            dRow.Item("UploadFlag") = "F"
            dRow.Item("ErrDesc") = ""
            dRow.Item("FileCategory") = "BondUpload"
            dRow.Item("qAssetAccType") = ""
            dRow.Item("qTempTrnID") = ""
            dRow.Item("qBatchID") = ""

            ' Applies the sign convention by transaction code, using Abs so the sign typed in the
            ' sheet does not matter. BP and TP give a positive face value and negative proceeds: a
            ' face value of -500000 and a gross of 495000 become 500000 and -495000. BS, BM, TS
            ' and TM give a negative face value and positive proceeds. BI sets the face value to
            ' 0, and accrued interest is positive in every case.
            Select Case s_trancode
                Case "BP", "TP"
                    dRow.Item("UnitFaceValue") = System.Math.Round(System.Math.Abs(CDbl(s_unitFaceValue)), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("GrossProceed") = System.Math.Round(System.Math.Abs(CDbl(s_grossProceed)) * (-1), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("NetProceed") = System.Math.Round(System.Math.Abs(CDbl(s_netProceed)) * (-1), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("AccInt") = System.Math.Round(System.Math.Abs(CDbl(s_accInt)), 2, MidpointRounding.AwayFromZero)

                Case "BS", "BM", "TS", "TM"
                    dRow.Item("UnitFaceValue") = System.Math.Round(System.Math.Abs(CDbl(s_unitFaceValue)) * (-1), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("GrossProceed") = System.Math.Round(System.Math.Abs(CDbl(s_grossProceed)), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("NetProceed") = System.Math.Round(System.Math.Abs(CDbl(s_netProceed)), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("AccInt") = System.Math.Round(System.Math.Abs(CDbl(s_accInt)), 2, MidpointRounding.AwayFromZero)

                Case "BI"
                    dRow.Item("UnitFaceValue") = 0
                    dRow.Item("GrossProceed") = System.Math.Round(System.Math.Abs(CDbl(s_grossProceed)), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("NetProceed") = System.Math.Round(System.Math.Abs(CDbl(s_netProceed)), 2, MidpointRounding.AwayFromZero)
                    dRow.Item("AccInt") = System.Math.Round(System.Math.Abs(CDbl(s_accInt)), 2, MidpointRounding.AwayFromZero)
            End Select

            DT.Rows.Add(dRow)
        Next

        ShowWaitForm(False)
        ' This line is reached only after every visited row passed all checks, which is what tells
        ' the caller to bind the table.
        b_import = True
    End Sub

    ''' <summary>
    ''' Defines the upload table's schema. Every name used when filling rows must appear here.
    ''' ValidationResult is never set by the import, so it stays DBNull in each imported row.
    ''' </summary>
    Private Sub AddDTColumn(ByRef dtCol As DataTable)
        dtCol.Columns.Add(New DataColumn("qTempTrnID", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qBatchID", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qFundCode", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qStockCode", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qTrnCode", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qTranMethod", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("qProductType", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qCPCode", GetType(String)))
        dtCol.Columns.Add(New DataColumn("qUniqueRef", GetType(String)))
        dtCol.Columns.Add(New DataColumn("AccDate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("TradeDate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("SettleDate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("MaturityDate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("SettCurrency", GetType(String)))
        dtCol.Columns.Add(New DataColumn("UnitFaceValue", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("TranPrice", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("ExchgRateSF", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("GrossProceed", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("NetProceed", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("NetProceedFC", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("SaleCostFC", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("SaleCostSC", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("BuyParcelID", GetType(String)))
        dtCol.Columns.Add(New DataColumn("YieldRate", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("AccInt", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("InterestToMaturity", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("RolloverFlag", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("IslamicFlag", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("ExpBrokerageFee", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("ExpClearingFee", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("ExpStampDuty", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("Exp Tax", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("ExpOtherFee", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("CorpExIncome", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("CorpExTax", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("CorpExFee", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("CorpExSettCurrency", GetType(String)))
        dtCol.Columns.Add(New DataColumn("OtherRef", GetType(String)))
        dtCol.Columns.Add(New DataColumn("ExercisePrice", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("ExerciseDate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("CallDate", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("LCD", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("NCD", GetType(Date)))
        dtCol.Columns.Add(New DataColumn("NewStockCode", GetType(String)))
        dtCol.Columns.Add(New DataColumn("CurrencyPair", GetType(String)))
        dtCol.Columns.Add(New DataColumn("UploadFlag", GetType(String)))
        dtCol.Columns.Add(New DataColumn("ErrDesc", GetType(String)))
        dtCol.Columns.Add(New DataColumn("ValidationResult", GetType(String)))
        dtCol.Columns.Add(New DataColumn("FileCategory", GetType(String)))
        dtCol.Columns.Add(New DataColumn("RecordSeq", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("qAssetAccType", GetType(String)))
    End Sub

    ''' <summary>
    ''' Show mode always closes any open splash first, so only one wait form is open at a time.
    ''' CloseForm(False) does not throw when no form is open, which makes both branches safe to call
    ''' repeatedly.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me,
                            GetType(FormProcessing), True, True)
            Else

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates the default splash manager's caption and appends " Please wait..." to the
    ''' description, so "Loading" becomes "Loading Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sends the grid's current table to the bond service, then rebinds the grid to the rows
    ''' returned by the exception query. The user ends up seeing the exception rows, not the rows
    ''' that were sent.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            ShowWaitForm(True)
            Dim dt As New DataTable
            Dim i As Integer

            ' The DataSource object is assigned directly to a DataTable variable, so the grid must
            ' be bound to a DataTable from a prior import.
            dt = gcBatchBondUpload.DataSource
            ' The whole table, including the defaulted columns, is passed to the service in a
            ' single call along with i.
            FendarenServices.RadarBondService.BondFoAAATranUpadate(dt, i)

            dt = Nothing
            dt = FendarenServices.TransactionService.GetFoAAATransactionTrnByUploadFlagEXCBondUpload
            ' Clearing the source first makes the grid let go of the previous table before it
            ' binds to the returned one.
            gcBatchBondUpload.DataSource = Nothing
            gcBatchBondUpload.DataSource = dt

            gvBatchBondUpload.BestFitColumns()
            ShowWaitForm(False)
            MessageBox.Show(MYLanguage.Str_Uploaded, MYLanguage.Hdr_Done)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenerateFile_Click(sender As Object, e As EventArgs) Handles btnGenerateFile.Click
        GenerateFile()
    End Sub

    ''' <summary>
    ''' Builds a one-row sample sheet and saves it where the user chooses. Its columns match, in
    ''' order, the columns A to U that CheckAndImportExceltoDT reads.
    ''' </summary>
    Private Sub GenerateFile()
        Dim workbook As New DevExpress.Spreadsheet.Workbook()
        Dim strFileName As String = Nothing

        Try
            Using dlg As New SaveFileDialog() With {
                .RestoreDirectory = True,
                .Filter = "Excel XLSX Files(*.xlsx)|*.xlsx",
                .FilterIndex = 1
            }
                ' Nothing is built or written unless the user confirms the save dialog.
                If dlg.ShowDialog() = DialogResult.OK Then
                    strFileName = dlg.FileName
                    Dim ds As New DataSet
                    Dim dt As New DataTable
                    Dim dtFOEPF As New DataTable

                    ' The column order here is the sheet's column order; changing it without
                    ' changing the import letters would shift every field.
                    dtFOEPF.Columns.Add(New DataColumn("qFundCode", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("qStockCode", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("qTrnCode", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("qProductType", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("qCPCode", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("AccDate", GetType(Date)))
                    dtFOEPF.Columns.Add(New DataColumn("TradeDate", GetType(Date)))
                    dtFOEPF.Columns.Add(New DataColumn("SettleDate", GetType(Date)))
                    dtFOEPF.Columns.Add(New DataColumn("MaturityDate", GetType(Date)))
                    dtFOEPF.Columns.Add(New DataColumn("SettCurrency", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("UnitFaceValue", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("TranPrice", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("ExchgRateSF", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("GrossProceed", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("NetProceed", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("AccInt", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("YieldRate", GetType(Double)))
                    dtFOEPF.Columns.Add(New DataColumn("LCD", GetType(Date)))
                    dtFOEPF.Columns.Add(New DataColumn("NCD", GetType(Date)))
                    dtFOEPF.Columns.Add(New DataColumn("qUniqueRef", GetType(String)))
                    dtFOEPF.Columns.Add(New DataColumn("RecordSeq", GetType(Integer)))

                    '======================================================================================================================================
                    '=====================================================*BondUpload*=====================================================================

                    Dim drExcelE As DataRow = dtFOEPF.NewRow
                    ' The sample row shows the expected format. Its dates come from the service's
                    ' business-date call, and its maturity comes from GetWeekDay applied to that
                    ' date.
                    drExcelE.Item("qFundCode") = "A"
                    drExcelE.Item("qStockCode") = "N/A"
                    drExcelE.Item("qTrnCode") = "BP"
                    drExcelE.Item("qProductType") = "BND"
                    drExcelE.Item("qCPCode") = "N/A"
                    drExcelE.Item("AccDate") = UtilityService.GetBoBizDate(0, 0)
                    drExcelE.Item("TradeDate") = UtilityService.GetBoBizDate(0, 0)
                    drExcelE.Item("SettleDate") = UtilityService.GetBoBizDate(0, 0)
                    drExcelE.Item("MaturityDate") = UtilityService.GetWeekDay(drExcelE.Item("AccDate"), 1)
                    drExcelE.Item("SettCurrency") = "MYR"
                    drExcelE.Item("UnitFaceValue") = 1000000
                    drExcelE.Item("TranPrice") = 100
                    drExcelE.Item("ExchgRateSF") = 1
                    drExcelE.Item("GrossProceed") = 1000000
                    drExcelE.Item("NetProceed") = 1000000
                    drExcelE.Item("AccInt") = 0
                    drExcelE.Item("YieldRate") = 0.03
                    drExcelE.Item("LCD") = UtilityService.GetBoBizDate(0, 0)
                    drExcelE.Item("NCD") = UtilityService.GetBoBizDate(0, 0)
                    drExcelE.Item("qUniqueRef") = ""
                    drExcelE.Item("RecordSeq") = 1

                    dtFOEPF.Rows.Add(drExcelE)
                    Dim worksheet As Worksheet = workbook.Worksheets(0)
                    worksheet.Name = "BondUpload"
                    ' Importing with a header at row 0, column 0 puts the column names in sheet
                    ' row 1 and the sample in row 2, the row where the import loop starts.
                    worksheet.Import(dtFOEPF, True, 0, 0)

                    ' The file name is checked once more before saving, and the message confirms
                    ' the saved path.
                    If strFileName IsNot Nothing AndAlso strFileName.Trim <> "" Then
                        workbook.SaveDocument(strFileName, DocumentFormat.Xlsx)
                        MessageBox.Show("Your File is successfully saved " + strFileName)
                    End If
                End If
            End Using

        Catch ex As Exception
            ' Errors here go straight to a message box and do not pass through the presentation
            ' exception policy.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid with the rows returned by the exception query without sending anything,
    ''' using the same clear-then-bind order as btnUpload_Click.
    ''' </summary>
    Private Sub BtnUploadException_Click(sender As Object, e As EventArgs) Handles BtnUploadException.Click
        Try
            ShowWaitForm(True)
            Dim dt As New DataTable

            dt = Nothing
            dt = FendarenServices.TransactionService.GetFoAAATransactionTrnByUploadFlagEXCBondUpload
            gcBatchBondUpload.DataSource = Nothing
            gcBatchBondUpload.DataSource = dt

            gvBatchBondUpload.BestFitColumns()
            ShowWaitForm(False)
            MessageBox.Show(MYLanguage.Str_Done, MYLanguage.Hdr_Done)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
