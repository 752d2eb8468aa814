' Imports fund expense payments from a spreadsheet the user picks, checks every data row, and
' sends the whole batch to be saved in one service call. The click handler reads the active
' worksheet row by row into an untyped staging table. It then checks the staged rows against
' reference lists fetched once per upload: funds, expense types, payees, currencies and payment
' modes. Each payee is then matched against the payees tagged to its fund and expense type, and
' that match supplies the bank and email details copied into the typed payment rows. Any failed
' check shows a message and returns before the save, so a batch is either sent whole or not at
' all.
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenCommonLib

Partial Public Class UcRPFundExpensesPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs the whole upload synchronously on the UI thread: permission check, file choice,
    ''' parsing, reference checks, payee tagging, then a single save. The class-level
    ''' bFundExpensesApproval field is read near the end and decides both the upload flag written to
    ''' each row and the success message shown.
    ''' </summary>
    Private Sub btnFEPBatchUpload_Click(sender As Object, e As EventArgs) Handles btnFEPBatchUpload.Click
        Try
            ' The permission is looked up by the current user's ID and the button's own name, so
            ' renaming the control would change which permission entry is checked.
            If Not FendarenServices.SettingService.GetUserItemPermission(SecurityManager.CurrentUser.U_ID, "btnFEPBatchUpload") Then
                MsgBox("Insufficient Rights To Batch Upload", vbExclamation, "Fund Expenses Payment Batch Upload")
                Exit Sub
            End If

            Dim sFileName As String
            Dim wbWorkBook As New Workbook
            Dim dlgOpen As New OpenFileDialog

            ' The dialog result is not inspected; a cancelled dialog leaves FileName empty, so the
            ' If below quietly does nothing.
            dlgOpen.ShowDialog()
            If dlgOpen.FileName <> "" Then
                sFileName = dlgOpen.FileName

                ' Typed table that collects the rows to save; it stays empty until every
                ' validation below has passed.
                Dim dsPaymentTrn As New DsProGenGST.BoAAAExpPaymentTrnDataTable

                wbWorkBook.LoadDocument(sFileName)
                ' The culture is set after loading so that DisplayText formats dates and numbers
                ' the way the current user expects, which is the same culture that IsDate,
                ' IsNumeric, CDate and CDec use when they read that text back.
                wbWorkBook.Options.Culture = System.Globalization.CultureInfo.CurrentCulture

                Dim iTotalRows As Integer
                Dim rowIndex As Integer = 0
                Dim colRowIndex As Integer = 1
                Dim criteria As New SearchOptions
                Dim startRow As Integer

                criteria.SearchBy = CType(1, SearchBy)
                criteria.SearchIn = CType(2, SearchIn)
                criteria.MatchEntireCellContents = True

                ' Row index 0 is treated as the header row, so data starts at index 1, which is
                ' spreadsheet row 2.
                rowIndex = 1
                colRowIndex = 1

                ' Counts data rows by walking down column A until the first blank cell. If A2 to
                ' A4 are filled and A5 is blank, colRowIndex stops at 4, so rows at indexes 1 to 3
                ' are read. Any rows below a blank gap in column A are ignored.
                While wbWorkBook.Worksheets.ActiveWorksheet.Columns("A")(colRowIndex).DisplayText.Trim.ToString <> ""
                    colRowIndex = colRowIndex + 1
                End While
                iTotalRows = colRowIndex
                ' When A2 is already blank, the count stays at 1, equal to rowIndex, so there are
                ' no data rows to process.
                If iTotalRows = rowIndex Then
                    XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
                    Exit Sub
                End If

                ' Each reference list is fetched once, before any row is checked, and each
                ' returned table has the column named in its select list. The checks below compare
                ' values against those columns as exact strings, so case and spacing must match
                ' what is stored.
                Dim vs_FundTagList As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                vs_FundTagList = FendarenServices.UtilityService.GetDynamicData("select qFundCode, FundPrefix, FundCurrency from aaAAAFundSdf")
                Dim vs_ExpensesTypeList As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                vs_ExpensesTypeList = FendarenServices.UtilityService.GetDynamicData("SELECT qExpType FROM aaAAAExpPaymentTypeSdf")
                Dim vs_PayeeCodeList As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                vs_PayeeCodeList = FendarenServices.UtilityService.GetDynamicData("SELECT qPayeeCode FROM aaAAAExpPayeeSdf")
                Dim vs_CurrencyCodeList As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                vs_CurrencyCodeList = FendarenServices.UtilityService.GetDynamicData("SELECT qCurrencyCode FROM aaAAACurrencySdf")
                Dim vs_PaymentModeList As New RS_UtilityService.dsSDFSystem.sp_DynamicSQLDataTable
                vs_PaymentModeList = FendarenServices.UtilityService.GetDynamicData("select qPaymentModeID from aaAAAPaymentModeSdf")

                Dim newTable As New DataTable

                ' Staging table for the parsed sheet. Rows.Add below fills it by position, so the
                ' column order here must stay aligned with the sheet columns passed there.
                ' JournalID receives no value from the sheet.
                newTable.Columns.Add("RowNum", GetType(Long))
                newTable.Columns.Add("InvoiceDate", GetType(DateTime))
                newTable.Columns.Add("PaymentDate", GetType(DateTime))
                newTable.Columns.Add("qFundCode", GetType(String))
                newTable.Columns.Add("qExpType", GetType(String))
                newTable.Columns.Add("qPayeeCode", GetType(String))
                newTable.Columns.Add("InvoiceNo", GetType(String))
                newTable.Columns.Add("PVExpTypeDesc", GetType(String))
                newTable.Columns.Add("ExtraDesc", GetType(String))
                newTable.Columns.Add("AccrualCurrency", GetType(String))
                newTable.Columns.Add("PayCurrency", GetType(String))
                newTable.Columns.Add("PaymentMode", GetType(String))
                newTable.Columns.Add("Amount", GetType(Decimal))
                newTable.Columns.Add("MngRebate", GetType(Decimal))
                newTable.Columns.Add("OPE", GetType(Decimal))
                newTable.Columns.Add("SST_GST", GetType(Decimal))
                newTable.Columns.Add("SST_GSTRate", GetType(Decimal))
                newTable.Columns.Add("TotalAmount", GetType(Decimal))
                newTable.Columns.Add("Without_MJ", GetType(Boolean))
                newTable.Columns.Add("JournalID", GetType(String))

                startRow = rowIndex
                ' Reads every data row before any reference check runs, so a format error in any
                ' row stops the upload before the lookups are used.
                For r As Integer = startRow To iTotalRows - 1

                    ' Columns L to Q feed Amount, MngRebate, OPE, SST_GST, SST_GSTRate and
                    ' TotalAmount. The first row that fails here ends the upload, and the message
                    ' does not say which row it was.
                    If IsNumeric(wbWorkBook.Worksheets.ActiveWorksheet.Columns("L")(r).DisplayText.Trim.ToString()) = False Or IsNumeric(wbWorkBook.Worksheets.ActiveWorksheet.Columns("M")(r).DisplayText.Trim.ToString()) = False _
                        Or IsNumeric(wbWorkBook.Worksheets.ActiveWorksheet.Columns("N")(r).DisplayText.Trim.ToString()) = False Or IsNumeric(wbWorkBook.Worksheets.ActiveWorksheet.Columns("O")(r).DisplayText.Trim.ToString()) = False _
                        Or IsNumeric(wbWorkBook.Worksheets.ActiveWorksheet.Columns("P")(r).DisplayText.Trim.ToString()) = False Or IsNumeric(wbWorkBook.Worksheets.ActiveWorksheet.Columns("Q")(r).DisplayText.Trim.ToString()) = False Then
                        XtraMessageBox.Show("Please make sure columns between Amount and Total Amount only consist of numbers")
                        Exit Sub
                    End If

                    ' Column A holds the invoice date and column B the payment date. Both must
                    ' parse with the current culture, because CDate below reads them the same way.
                    If IsDate(wbWorkBook.Worksheets.ActiveWorksheet.Columns("A")(r).DisplayText.Trim.ToString()) = False Or IsDate(wbWorkBook.Worksheets.ActiveWorksheet.Columns("B")(r).DisplayText.Trim.ToString()) = False Then
                        XtraMessageBox.Show("Please make sure Invoice Date and Payment Date is in Date Format")
                        Exit Sub
                    End If

                    ' A zero total is rejected even though zero passed the numeric check above.
                    ' For example, a cell showing 0.00 gives CDec 0 and stops the upload here.
                    If CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("Q")(r).DisplayText.Trim.ToString()) = 0 Then
                        XtraMessageBox.Show("Please make sure Total Amount is not zero")
                        Exit Sub
                    End If

                    Dim Without_MJ As Boolean = False
                    ' A blank column R means the row keeps its journal (False). Any other text
                    ' goes through CBool, so text such as True, False or a number is accepted, and
                    ' anything else throws and ends in the Catch block.
                    If wbWorkBook.Worksheets.ActiveWorksheet.Columns("R")(r).DisplayText.Trim.ToString() <> "" Then Without_MJ = CBool(wbWorkBook.Worksheets.ActiveWorksheet.Columns("R")(r).DisplayText.Trim.ToString())

                    ' RowNum is r + 1, the row number as the spreadsheet shows it, so error
                    ' messages point the user at the right row. Column K is passed through CDec
                    ' and lands in the text column PaymentMode; this means K must hold a number,
                    ' and a cell showing 2 is stored as the text 2.
                    newTable.Rows.Add(r + 1, CDate(wbWorkBook.Worksheets.ActiveWorksheet.Columns("A")(r).DisplayText.Trim.ToString()), CDate(wbWorkBook.Worksheets.ActiveWorksheet.Columns("B")(r).DisplayText.Trim.ToString()),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("C")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("D")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("E")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("F")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("G")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("H")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("I")(r).DisplayText.Trim.ToString(),
                                      wbWorkBook.Worksheets.ActiveWorksheet.Columns("J")(r).DisplayText.Trim.ToString(),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("K")(r).DisplayText.Trim.ToString()),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("L")(r).DisplayText.Trim.ToString()),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("M")(r).DisplayText.Trim.ToString()),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("N")(r).DisplayText.Trim.ToString()),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("O")(r).DisplayText.Trim.ToString()),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("P")(r).DisplayText.Trim.ToString()),
                                      CDec(wbWorkBook.Worksheets.ActiveWorksheet.Columns("Q")(r).DisplayText.Trim.ToString()),
                                      Without_MJ
                                     )
                Next

                ' Picks out staged rows whose fund code is not in the fund list. The same pattern
                ' repeats for each reference list below, and the checks run in a fixed order: the
                ' first category with any failures reports all of its bad rows and ends the
                ' upload, so later categories are not reported until it is corrected.
                Dim InvalidFundCodeRows = newTable.AsEnumerable().Where(Function(table1)
                                                                      Return Not vs_FundTagList.AsEnumerable().Any(Function(f) f.Item("qFundCode").ToString() = table1.Item("qFundCode").ToString())
                                                                  End Function).Select(Function(table1)
                                                                                           Return table1
                                                                                       End Function)

                Dim InvalidFundCodeTable As DataTable = New DataTable()

                ' This guard is needed because CopyToDataTable throws on an empty sequence. The
                ' view then narrows the copy to the code and row number used in the message.
                If InvalidFundCodeRows.Count > 0 Then
                    InvalidFundCodeTable = InvalidFundCodeRows.CopyToDataTable().DefaultView.ToTable(False, "qFundCode", "RowNum")

                    Dim ErrorMsg As String = ""

                    If InvalidFundCodeTable.Rows.Count > 0 Then

                        For i As Integer = 0 To InvalidFundCodeTable.Rows.Count - 1
                            ' Builds a comma-separated list with no comma after the last item. For
                            ' rows 3 and 5 with fund codes X and Y, it gives "3 - Fund Code:  X, 5
                            ' - Fund Code:  Y".
                            ErrorMsg = ErrorMsg & InvalidFundCodeTable(i).Item("RowNum") & " - Fund Code:  " & InvalidFundCodeTable(i).Item("qFundCode") & IIf(i = InvalidFundCodeTable.Rows.Count - 1, "", ", ")
                        Next
                        XtraMessageBox.Show(MYLanguage.Str_InvalidFundCode & ErrorMsg)
                        Exit Sub
                    End If
                End If

                ' Expense types are compared as text against qExpType. Cells are trimmed when
                ' read, but the values in the list are not.
                Dim InvalidExpTypeRows = newTable.AsEnumerable().Where(Function(table1)
                                                                      Return Not vs_ExpensesTypeList.AsEnumerable().Any(Function(f) f.Item("qExpType").ToString() = table1.Item("qExpType").ToString())
                                                                  End Function).Select(Function(table1)
                                                                                           Return table1
                                                                                       End Function)

                Dim InvalidExpTypeTable As DataTable = New DataTable()

                If InvalidExpTypeRows.Count > 0 Then
                    InvalidExpTypeTable = InvalidExpTypeRows.CopyToDataTable().DefaultView.ToTable(False, "qExpType", "RowNum")

                    Dim ErrorMsg As String = ""

                    If InvalidExpTypeTable.Rows.Count > 0 Then

                        For i As Integer = 0 To InvalidExpTypeTable.Rows.Count - 1
                            ErrorMsg = ErrorMsg & InvalidExpTypeTable(i).Item("RowNum") & " - Expenses Type: " & InvalidExpTypeTable(i).Item("qExpType") & IIf(i = InvalidExpTypeTable.Rows.Count - 1, "", ", ")
                        Next
                        XtraMessageBox.Show("Invalid Expenses Type found at row " & ErrorMsg)
                        Exit Sub
                    End If
                End If

                ' This check only confirms that the payee exists at all. Whether it is tagged to
                ' the row's fund and expense type is checked later in the loop, against the
                ' tagging lookup.
                Dim InvalidPayeeCodeRows = newTable.AsEnumerable().Where(Function(table1)
                                                                      Return Not vs_PayeeCodeList.AsEnumerable().Any(Function(f) f.Item("qPayeeCode").ToString() = table1.Item("qPayeeCode").ToString())
                                                                  End Function).Select(Function(table1)
                                                                                           Return table1
                                                                                       End Function)

                Dim InvalidPayeeCodeTable As DataTable = New DataTable()

                If InvalidPayeeCodeRows.Count > 0 Then
                    InvalidPayeeCodeTable = InvalidPayeeCodeRows.CopyToDataTable().DefaultView.ToTable(False, "qPayeeCode", "RowNum")

                    Dim ErrorMsg As String = ""

                    If InvalidPayeeCodeTable.Rows.Count > 0 Then

                        For i As Integer = 0 To InvalidPayeeCodeTable.Rows.Count - 1
                            ErrorMsg = ErrorMsg & InvalidPayeeCodeTable(i).Item("RowNum") & " - Payee Code: " & InvalidPayeeCodeTable(i).Item("qPayeeCode") & IIf(i = InvalidPayeeCodeTable.Rows.Count - 1, "", ", ")
                        Next
                        XtraMessageBox.Show("Invalid Payee Code found at Row : " & ErrorMsg)
                        Exit Sub
                    End If
                End If

                ' Accrual currency and pay currency are both checked against the same currency
                ' list, one after the other, so one bad currency in a row can show up in either
                ' message depending on which column holds it.
                Dim InvalidAccrualCurrencyRows = newTable.AsEnumerable().Where(Function(table1)
                                                                      Return Not vs_CurrencyCodeList.AsEnumerable().Any(Function(f) f.Item("qCurrencyCode").ToString() = table1.Item("AccrualCurrency").ToString())
                                                                  End Function).Select(Function(table1)
                                                                                           Return table1
                                                                                       End Function)

                Dim InvalidAccrualCurrencyTable As DataTable = New DataTable()

                If InvalidAccrualCurrencyRows.Count > 0 Then
                    InvalidAccrualCurrencyTable = InvalidAccrualCurrencyRows.CopyToDataTable().DefaultView.ToTable(False, "AccrualCurrency", "RowNum")

                    Dim ErrorMsg As String = ""

                    If InvalidAccrualCurrencyTable.Rows.Count > 0 Then

                        For i As Integer = 0 To InvalidAccrualCurrencyTable.Rows.Count - 1
                            ErrorMsg = ErrorMsg & InvalidAccrualCurrencyTable(i).Item("RowNum") & " - Accrual Currency: " & InvalidAccrualCurrencyTable(i).Item("AccrualCurrency") & IIf(i = InvalidAccrualCurrencyTable.Rows.Count - 1, "", ", ")
                        Next
                        XtraMessageBox.Show("Invalid Accrual Currency found at Row : " & ErrorMsg)
                        Exit Sub
                    End If
                End If

                Dim InvalidPayCurrencyRows = newTable.AsEnumerable().Where(Function(table1)
                                                                      Return Not vs_CurrencyCodeList.AsEnumerable().Any(Function(f) f.Item("qCurrencyCode").ToString() = table1.Item("PayCurrency").ToString())
                                                                  End Function).Select(Function(table1)
                                                                                           Return table1
                                                                                       End Function)

                Dim InvalidPayCurrencyTable As DataTable = New DataTable()

                If InvalidPayCurrencyRows.Count > 0 Then
                    InvalidPayCurrencyTable = InvalidPayCurrencyRows.CopyToDataTable().DefaultView.ToTable(False, "PayCurrency", "RowNum")

                    Dim ErrorMsg As String = ""

                    If InvalidPayCurrencyTable.Rows.Count > 0 Then

                        For i As Integer = 0 To InvalidPayCurrencyTable.Rows.Count - 1
                            ErrorMsg = ErrorMsg & InvalidPayCurrencyTable(i).Item("RowNum") & " - Pay Currency: " & InvalidPayCurrencyTable(i).Item("PayCurrency") & IIf(i = InvalidPayCurrencyTable.Rows.Count - 1, "", ", ")
                        Next
                        XtraMessageBox.Show("Invalid Pay Currency found at Row : " & ErrorMsg)
                        Exit Sub
                    End If
                End If

                ' Payment modes are compared with qPaymentModeID as text, so the text form of the
                ' number read from column K must match the stored ID exactly.
                Dim InvalidPaymentModeRows = newTable.AsEnumerable().Where(Function(table1)
                                                                      Return Not vs_PaymentModeList.AsEnumerable().Any(Function(f) f.Item("qPaymentModeID").ToString() = table1.Item("PaymentMode").ToString())
                                                                  End Function).Select(Function(table1)
                                                                                           Return table1
                                                                                       End Function)

                Dim InvalidPaymentModeTable As DataTable = New DataTable()

                If InvalidPaymentModeRows.Count > 0 Then
                    InvalidPaymentModeTable = InvalidPaymentModeRows.CopyToDataTable().DefaultView.ToTable(False, "PaymentMode", "RowNum")

                    Dim ErrorMsg As String = ""

                    If InvalidPaymentModeTable.Rows.Count > 0 Then

                        For i As Integer = 0 To InvalidPaymentModeTable.Rows.Count - 1
                            ErrorMsg = ErrorMsg & InvalidPaymentModeTable(i).Item("RowNum") & " - Payment Mode ID: " & InvalidPaymentModeTable(i).Item("PaymentMode") & IIf(i = InvalidPaymentModeTable.Rows.Count - 1, "", ", ")
                        Next
                        XtraMessageBox.Show("Invalid Payment Mode ID found at Row : " & ErrorMsg)
                        Exit Sub
                    End If
                End If

                Dim dtPayeeBank As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                ' Turns each staged row into a payment row. The first row whose payee is not
                ' tagged to its fund and expense type ends the upload, and any rows built up to
                ' that point are never saved.
                For itr As Integer = 0 To newTable.Rows.Count - 1
                    dtPayeeBank = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

                    ' Requests the listed columns from dbo.fn_SelectPayeeCode for this row's fund
                    ' code and expense type. Single quotes are doubled so that a value such as A'B
                    ' stays inside its SQL string literal.
                    dtPayeeBank = FendarenServices.UtilityService.GetLookUpData("qPayeeCode|PayeeName|PayeeBankAccNo|PayeeBankAccName|PayeeBankCPCode|Email", "dbo.fn_SelectPayeeCode('" & newTable(itr).Item("qFundCode").ToString().Replace("'", "''") & "','" & newTable(itr).Item("qExpType").ToString().Replace("'", "''") & "')", "", "", Nothing, Nothing)

                    ' A payee that exists in the payee list can still be missing here if it is not
                    ' tagged to this fund and expense type.
                    Dim drPayee As DataRow = dtPayeeBank.AsEnumerable().FirstOrDefault(Function(p) p.Item("qPayeeCode").ToString() = newTable(itr).Item("qPayeeCode").ToString())

                    If drPayee Is Nothing Then
                        XtraMessageBox.Show("Fund Payee Tagging not found. Fund Code: " & newTable(itr).Item("qFundCode") & ". Expenses Type: " & newTable(itr).Item("qExpType") & ". Payee Code: " & newTable(itr).Item("qPayeeCode"))
                        Exit Sub
                    Else
                        Dim tmpDr As DsProGenGST.BoAAAExpPaymentTrnRow = dsPaymentTrn.NewRow
                        ' Gives each new row a key that is distinct within this batch: NewRunNo0,
                        ' NewRunNo1, and so on in staging order.
                        tmpDr.Item("qPaymentID") = "NewRunNo" & itr
                        tmpDr.Item("InvoiceDate") = newTable(itr).Item("InvoiceDate")
                        tmpDr.Item("PaymentDate") = newTable(itr).Item("PaymentDate")
                        ' Payment period is left blank for uploaded rows, unlike the other
                        ' descriptive fields, which come from the sheet.
                        tmpDr.Item("PaymentPeriod") = ""
                        tmpDr.Item("qFundCode") = newTable(itr).Item("qFundCode")
                        tmpDr.Item("qExpType") = newTable(itr).Item("qExpType")
                        tmpDr.Item("qPayeeCode") = newTable(itr).Item("qPayeeCode")
                        tmpDr.Item("InvoiceNo") = newTable(itr).Item("InvoiceNo")
                        tmpDr.Item("PVExpTypeDesc") = newTable(itr).Item("PVExpTypeDesc")
                        tmpDr.Item("ExtraDesc") = newTable(itr).Item("ExtraDesc")
                        ' Bank details come from the row returned for this fund and expense type
                        ' whose payee code matches the row's payee code.
                        tmpDr.Item("PayeeBankAccNo") = drPayee.Item("PayeeBankAccNo")
                        tmpDr.Item("PayeeBankAccName") = drPayee.Item("PayeeBankAccName")
                        tmpDr.Item("PayeeBankCPCode") = drPayee.Item("PayeeBankCPCode")
                        tmpDr.Item("PayeeEmail") = drPayee.Item("Email")
                        tmpDr.Item("AccrualCurrency") = newTable(itr).Item("AccrualCurrency")
                        tmpDr.Item("PayCurrency") = newTable(itr).Item("PayCurrency")
                        tmpDr.Item("PaymentMode") = newTable(itr).Item("PaymentMode")
                        tmpDr.Item("Amount") = newTable(itr).Item("Amount")
                        tmpDr.Item("MngRebate") = newTable(itr).Item("MngRebate")
                        tmpDr.Item("OPE") = newTable(itr).Item("OPE")
                        tmpDr.Item("SST_GST") = newTable(itr).Item("SST_GST")
                        tmpDr.Item("SST_GSTRate") = newTable(itr).Item("SST_GSTRate")
                        tmpDr.Item("TotalAmount") = newTable(itr).Item("TotalAmount")
                        ' Without approval, a row gets F when it skips the journal and T
                        ' otherwise. When approval is on, every row gets AT regardless of
                        ' Without_MJ. For example, with approval off and column R showing True,
                        ' the row gets UploadFlag F and ExMJFlag 1.
                        tmpDr.Item("UploadFlag") = IIf(bFundExpensesApproval = False, If(newTable(itr).Item("Without_MJ") = True, "F", "T"), "AT")
                        ' Uploaded rows start with no payment voucher generated, whatever the
                        ' sheet contains.
                        tmpDr.Item("GenPVFlag") = "0"
                        tmpDr.Item("ExMJFlag") = If(newTable(itr).Item("Without_MJ") = True, 1, 0)
                        ' The JournalID column of the staging table is never read; every uploaded
                        ' row gets N/A here.
                        tmpDr.Item("JournalID") = "N/A"
                        ' The key-in time comes from the utility service's g_dtSysNow value, not
                        ' from the local clock, and is recorded with the current user as keyer.
                        tmpDr.Item("KeyInDate") = FendarenServices.UtilityService.g_dtSysNow
                        tmpDr.Item("KeyInBy") = SecurityManager.CurrentUser.U_ID
                        ' Rows are only collected here; nothing reaches the service until every
                        ' row has passed the payee check.
                        dsPaymentTrn.Rows.Add(tmpDr)
                    End If
                Next

                Dim sErrorMsg As String = ""

                ' The whole batch goes to the service in one call. On False, sErrorMsg carries the
                ' text shown to the user, and no success message appears.
                If FendarenServices.RadarPortFolioService.SaveFundExpensesPayment(dsPaymentTrn, sErrorMsg) = False Then
                    XtraMessageBox.Show(sErrorMsg, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' The message reflects the same approval flag that set each row's upload flag,
                    ' so users are told whether the rows are saved or waiting for approval.
                    If bFundExpensesApproval = False Then
                        XtraMessageBox.Show("Batch Upload Expenses Save Successfully.", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show("Batch Upload Expenses Pending Approval.", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

            End If

        Catch ex As Exception
            ' Forces a garbage collection and waits for finalizers, then passes the exception to
            ' the PresentationPolicy handler, which rethrows it when HandleException returns True.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
