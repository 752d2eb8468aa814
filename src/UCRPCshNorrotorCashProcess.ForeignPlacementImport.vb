' Reads foreign placement rows from an Excel worksheet into the shared dtForeignUpload table,
' checking each row against lookups served by FendarenServices. The single method first finds the
' header row. It then walks the data rows, resolving the fund code, skipping rows already recorded
' by remarks, and validating counterparty, currency, dates and amounts. A row that fails a check
' is reported three ways and then skipped: a warning line in lbMsg, an exception record through
' SettingService.AddSODEODExcp, and a message box. Rows that pass are appended, and the caller's
' open, closed and cancelled counters are raised by reference.
Imports DevExpress.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.Office.Interop
Imports FendarenCommonLib.AgencyLib
Imports FendarenCommonLib.APILib
Imports FendarenCommonLib.Constant
Imports FendarenCommonLib.CoreLib
Imports FendarenCommonLib.EnumLib
Imports FendarenCommonLib.FilesLib
Imports FendarenCommonLib.FundLib
Imports FendarenCommonLib.MasterLib
Imports FendarenCommonLib.TransactionLib


Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' The counters are passed ByRef and only incremented, never reset, so a caller can total them
    ''' over several sheets or files; fPath is used only in the warning texts. A row reaches
    ''' dtForeignUpload only after every check passes, so the table never receives a half-filled row
    ''' from here.
    ''' </summary>
    Private Sub CheckAndImportForeignPlacementExceltoSystem(ByVal ObjSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal fPath As String, ByRef numOpen As Integer, ByRef numClose As Integer, ByRef numCXL As Integer)
        ' Counts consecutive rows whose column A is empty; any non-empty row resets it, and the
        ' scan ends once it passes 10.
        Dim blankUpRow As Integer = 0
        ' This is the default first data row, used when no "Fund Code" header appears in A1:A1000;
        ' when the header is found, data starts on the row below it, so a header in row 8 gives
        ' the same start of 9.
        Dim Nstartrow As Integer = 9
        For xsr As Integer = 1 To 1000
            If ObjSheet.Range("A" & xsr).Value IsNot Nothing AndAlso ObjSheet.Range("A" & xsr).Value.ToString() = "Fund Code" Then
                Nstartrow = xsr + 1
                Exit For
            End If
        Next
        ' A sheet whose first data cell reads exactly "NO DATA FOUND" is treated as empty and
        ' nothing is imported; an empty first cell still enters the loop, since later rows may
        ' hold data.
        If ObjSheet.Range("A" & Nstartrow).Value Is Nothing OrElse Not ObjSheet.Range("A" & Nstartrow).Value = "NO DATA FOUND" Then
            ' The bound of 100000 is only a ceiling; the blank-row counter normally stops the scan
            ' first, after 11 empty column A cells in a row.
            For xsr As Integer = Nstartrow To 100000
                If ObjSheet.Range("A" & xsr).Value = Nothing Then
                    blankUpRow = blankUpRow + 1
                Else
                    blankUpRow = 0
                    ' Rows with an empty column Q (status) are passed over without a warning, yet
                    ' they have already reset the blank-row counter.
                    If Not ObjSheet.Range("Q" & xsr).Value = Nothing Then
                        Dim dRw As DataRow
                        dRw = dtForeignUpload.NewRow
                        dRw("Status") = ObjSheet.Range("Q" & xsr).Value
                        ' A GetDesc result of "0" means column A was not found in aaAAAFundSdf, so
                        ' the fund is resolved instead by mapping column C as an external code to
                        ' its qLocalCode; the warning on failure quotes column A.
                        If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", ObjSheet.Range("A" & xsr).Value, "") = "0" Then
                            Dim dtCtm As New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                            dtCtm = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ObjSheet.Range("C" & xsr).Value)
                            If dtCtm.Rows.Count > 0 Then
                                dRw("qFundCode") = dtCtm.Item(0).qLocalCode
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Account Name at Row " & xsr.ToString & " - " & ObjSheet.Range("A" & xsr).Value & " in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Account Name at Row " & xsr.ToString & " - " & ObjSheet.Range("A" & xsr).Value & " in " & fPath)
                                MessageBox.Show("Invalid Account Name", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Continue For
                            End If
                        Else
                            dRw("qFundCode") = ObjSheet.Range("A" & xsr).Value
                        End If
                        ' Only these three fund codes are imported; a row resolving to any other
                        ' fund is dropped silently, with no warning and no count.
                        If dRw("qFundCode") = "EPF-SHWORLD" Or dRw("qFundCode") = "EPF-SHASIA" Or dRw("qFundCode") = "RHBI-GDMF" Then

                            If ObjSheet.Range("O" & xsr).Value = Nothing Then
                                dRw("Remarks") = ""
                            Else
                                dRw("Remarks") = ObjSheet.Range("O" & xsr).Value
                                ' Skips the row when a BoAAAPositionTrn record with trn code RP or
                                ' FP already carries the same remarks, so a re-imported file does
                                ' not add the row twice. The remarks are escaped for LIKE with !
                                ' as the escape character. The ! is doubled first so the escapes
                                ' added for % and _ are not themselves doubled, and quotes are
                                ' doubled for SQL; for example A_1% becomes A!_1!%. An empty
                                ' remarks cell skips this check.
                                If Not FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qMasterID", "BoAAAPositionTrn", "1", "1", " and Remarks like '" & dRw("Remarks").ToString().Replace("!", "!!").Replace("%", "!%").Replace("_", "!_").Replace("'", "''") & "' ESCAPE '!' AND qTrnCode in ('RP','FP')") = "0" Then
                                    Continue For
                                End If
                            End If

                            ' Each date column accepts either a value Excel already reads as a
                            ' date or an eight-digit yyyymmdd text; an empty cell rejects the row.
                            If ObjSheet.Range("J" & xsr).Value IsNot Nothing Then
                                If IsDate(ObjSheet.Range("J" & xsr).Value) Then
                                    dRw("MaturityDate") = ObjSheet.Range("J" & xsr).Value
                                Else
                                    ' Mid takes characters 1-4 as the year, 5-6 as the month and
                                    ' 7-8 as the day, and DateSerial builds the date from them.
                                    dRw("MaturityDate") = DateSerial(Mid(ObjSheet.Range("J" & xsr).Value, 1, 4) _
                                , Mid(ObjSheet.Range("J" & xsr).Value, 5, 2), Mid(ObjSheet.Range("J" & xsr).Value, 7, 2))
                                End If
                            Else

                                lbMsg.Items.Add("WARNING - Invalid Maturity Date at Row " & xsr.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Maturity Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid MaturityDate at Row " & xsr.ToString & " in " & fPath)
                                Continue For

                            End If

                            ' Column E must be present and must map through
                            ' GetFoCTMMapStockByExtCode, the same mapping used for the fund
                            ' fallback; the stored qCPCode is the mapped qLocalCode, not the sheet
                            ' text.
                            If ObjSheet.Range("E" & xsr).Value IsNot Nothing Then
                                Dim dtCtm As New FendarenServiceRef.RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                                dtCtm = FendarenServiceRef.FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ObjSheet.Range("E" & xsr).Value)
                                If dtCtm.Rows.Count > 0 Then
                                    dRw("qCPCode") = dtCtm.Item(0).qLocalCode
                                Else
                                    lbMsg.Items.Add("WARNING - Invalid Counter Party A/C at Row " & xsr.ToString & " - " & ObjSheet.Range("E" & xsr).Value & " in " & fPath)
                                    Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Counter Party A/C at Row " & xsr.ToString & " - " & ObjSheet.Range("E" & xsr).Value & " in " & fPath)
                                    MessageBox.Show("Invalid Counter Party", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Continue For
                                End If
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Counter Party A/C at Row " & xsr.ToString & "in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Counter Party A/C at Row " & xsr.ToString & "in " & fPath)
                                MessageBox.Show("Invalid Counter Party", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Continue For
                            End If

                            ' The currency is kept as written only when GetDesc finds it in
                            ' aaAAACurrencySdf; a "0" result or an empty cell rejects the row.
                            If ObjSheet.Range("G" & xsr).Value IsNot Nothing Then
                                If Not FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", ObjSheet.Range("G" & xsr).Value, "") = "0" Then

                                    dRw("qCurrencyCode") = ObjSheet.Range("G" & xsr).Value
                                Else
                                    lbMsg.Items.Add("WARNING - Invalid Ccy at Row " & xsr.ToString & " in " & fPath)
                                    Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Ccy at Row " & xsr.ToString & " in " & fPath)
                                    MessageBox.Show("Invalid Currency", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Continue For
                                End If

                            Else
                                lbMsg.Items.Add("WARNING - Invalid Ccy at Row " & xsr.ToString & " in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Ccy at Row " & xsr.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Currency", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                                Continue For

                            End If

                            ' Trade date in column H, parsed the same way as the maturity date.
                            If ObjSheet.Range("H" & xsr).Value IsNot Nothing Then
                                If IsDate(ObjSheet.Range("H" & xsr).Value) Then
                                    dRw("TradeDate") = ObjSheet.Range("H" & xsr).Value
                                Else
                                    dRw("TradeDate") = DateSerial(Mid(ObjSheet.Range("H" & xsr).Value, 1, 4) _
                                        , Mid(ObjSheet.Range("H" & xsr).Value, 5, 2), Mid(ObjSheet.Range("H" & xsr).Value, 7, 2))
                                End If
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Trade Date at Row " & xsr.ToString & " in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Trade Date at Row " & xsr.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Trade Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Continue For
                            End If

                            If ObjSheet.Range("I" & xsr).Value IsNot Nothing Then
                                If IsDate(ObjSheet.Range("I" & xsr).Value) Then
                                    dRw("ValueDate") = ObjSheet.Range("I" & xsr).Value
                                Else
                                    dRw("ValueDate") = DateSerial(Mid(ObjSheet.Range("I" & xsr).Value, 1, 4) _
                            , Mid(ObjSheet.Range("I" & xsr).Value, 5, 2), Mid(ObjSheet.Range("I" & xsr).Value, 7, 2))
                                End If
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Start Date at Row " & xsr.ToString & " in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Start Date at Row " & xsr.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Start Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Continue For
                            End If
                            ' An empty rate cell stores 0 rather than rejecting the row.
                            If ObjSheet.Range("M" & xsr).Value = Nothing Then
                                dRw("InterestRate") = 0
                            Else
                                ' Column M holds a percentage, so 3.5 is stored as 0.035.
                                dRw("InterestRate") = (ObjSheet.Range("M" & xsr).Value) / 100
                            End If
                            ' Principal (column K) and interest amount (column N) must pass
                            ' IsNumeric; an empty cell fails that test and rejects the row, unlike
                            ' the rate above.
                            If IsNumeric(ObjSheet.Range("K" & xsr).Value) Then
                                dRw("UnitFaceValue") = (ObjSheet.Range("K" & xsr).Value)
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Principle Amt at Row " & xsr.ToString & " in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Principle Amt at Row " & xsr.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Principle Amt", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Continue For
                            End If
                            If IsNumeric(ObjSheet.Range("N" & xsr).Value) Then
                                dRw("InterestAmount") = (ObjSheet.Range("N" & xsr).Value)
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Interest Amount at Row " & xsr.ToString & " in " & fPath)
                                Call FendarenServiceRef.FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Interest Amount at Row " & xsr.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Interest Amount", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Continue For
                            End If
                            ' Column R defaults to "M" when empty; a value of CXL counts the row
                            ' as cancelled below.
                            If ObjSheet.Range("R" & xsr).Value = Nothing Then
                                dRw("Flag") = "M"
                            Else
                                dRw("Flag") = ObjSheet.Range("R" & xsr).Value
                            End If
                            dRw("Select") = True
                            dRw("Process") = "Pending"
                            dtForeignUpload.Rows.Add(dRw)


                            ' Counting happens only after the row is added, so numCXL, numClose
                            ' and numOpen reflect imported rows only; a CXL row with status Open
                            ' raises both numCXL and numOpen.
                            If dRw("Flag") = "CXL" Then
                                numCXL = numCXL + 1
                            End If

                            ' Status values other than "Closed" or "Open" are imported but counted
                            ' in neither.
                            If dRw("Status") = "Closed" Then
                                numClose = numClose + 1
                            ElseIf dRw("Status") = "Open" Then
                                numOpen = numOpen + 1
                            End If

                        End If
                    End If
                End If
                ' Rows left by Continue For skip this test, but those rows were non-empty and had
                ' already reset the counter, so the exit still needs 11 consecutive empty rows.
                If blankUpRow > 10 Then
                    Exit For
                End If

            Next

        End If
    End Sub

End Class
