' Reads a maturity worksheet row by row and appends the valid rows that mature on the current
' business date to the control's shared dtSettle table. The method first finds the "Fund Code"
' header in column A, then walks the data rows below it until more than ten consecutive column-A
' cells are empty. Each row's fund, counterparty and currency are checked through service lookups,
' and its dates and amounts are parsed. A failing row is listed in lbMsg, logged through
' SettingService.AddSODEODExcp and shown in a message box, then skipped. Each accepted row adds to
' one of the caller's ByRef counters, chosen by its flag.
Imports FendarenServiceRef
Partial Public Class UCRPCshNorrotorCashProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' numRecord and numCXL are only incremented here and never reset, so any starting values from
    ''' the caller carry through into the totals.
    ''' </summary>
    Private Sub CheckAndImportMaturityExceltoSystem(ByVal ObjSheet As Microsoft.Office.Interop.Excel.Worksheet, ByVal fPath As String, ByRef numRecord As Integer, ByRef numCXL As Integer)
        Dim i As Integer
        Dim NullCount As Integer = 0
        ' Data starts at row 9 by default, and that default stays if no "Fund Code" header turns
        ' up in rows 1 to 100.
        Dim TempPos As Integer = 9
        Dim iDataPos As Integer = 1
        ' Only the first header match counts. For example, a header in A5 gives TempPos 6, so data
        ' is read from row 6.
        For iDataPos = 1 To 100
            If ObjSheet("A" & iDataPos).Value IsNot Nothing Then
                If ObjSheet("A" & iDataPos).Value.ToString() = "Fund Code" Then
                    TempPos = iDataPos + 1
                    Exit For
                End If
            End If
        Next


        ' The rows are scanned when the first data cell is empty or holds anything other than "NO
        ' DATA FOUND". That marker text alone makes the sheet import nothing.
        If ObjSheet("A" & TempPos).Value Is Nothing OrElse Not ObjSheet("A" & TempPos).Value = "NO DATA FOUND" Then
            ' The upper bound is just a ceiling. In practice the loop ends through the empty-row
            ' counter further down.
            For i = TempPos To 100000
                ' Only column A decides whether a row counts as empty. A row with data in other
                ' columns but nothing in A is still counted and not read.
                If ObjSheet("A" & i).Value = Nothing Then
                    NullCount = NullCount + 1
                Else
                    ' Any non-empty row resets the run, so only consecutive empty rows can end the
                    ' scan.
                    NullCount = 0



                    Dim drN As DataRow
                    ' The new row stays detached until it is added near the end. Every Continue
                    ' For before that point simply discards it.
                    drN = dtSettle.NewRow

                    Dim CurYYYYMMDD As Date
                    CurYYYYMMDD = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                    If ObjSheet("J" & i).Value IsNot Nothing Then
                        Dim PosDate As String = FendarenServices.UtilityService.GetBoBizDate(0, 0).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
                        ' Rows whose maturity is text that does not contain the business date as
                        ' yyyyMMdd are skipped silently, with no warning or exception.
                        If Not (TypeOf ObjSheet("J" & i).Value Is Date OrElse ObjSheet("J" & i).Value.ToString().Contains(PosDate)) Then
                            Continue For
                        End If
                        ' A value that Excel does not treat as a date is read as yyyyMMdd text.
                        ' Characters 1-4 give the year, 5-6 the month and 7-8 the day.
                        If Not (IsDate(ObjSheet("J" & i).Value)) Then
                            drN("MaturityDate") = DateSerial(Mid(ObjSheet("J" & i).Value, 1, 4), Mid(ObjSheet("J" & i).Value, 5, 2), Mid(ObjSheet("J" & i).Value, 7, 2))
                        Else
                            drN("MaturityDate") = ObjSheet("J" & i).Value
                        End If
                    Else
                        ' An empty maturity cell is the only maturity case reported to the user.
                        ' Non-matching text was already skipped without a message.
                        lbMsg.Items.Add("WARNING - Invalid Maturity Date at Row " & i.ToString & " in " & fPath)
                        MessageBox.Show("Invalid Maturity Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid MaturityDate at Row " & i.ToString & " in " & fPath)
                        Continue For
                    End If

                    ' Cells typed as Date pass the text filter above whatever their value, so this
                    ' comparison with the business date is what drops them. Rows maturing on
                    ' another day fall through without a message or a count.
                    If drN("MaturityDate") = CurYYYYMMDD Then
                        ' When the lookup on column A returns "0", the fund code is instead taken
                        ' by mapping column C's external code through GetFoCTMMapStockByExtCode,
                        ' using the first match's qLocalCode.
                        If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", ObjSheet("A" & i).Value, "") = "0" Then
                            Dim dtCTMMapStk As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                            dtCTMMapStk = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ObjSheet("C" & i).Value)
                            If dtCTMMapStk.Rows.Count > 0 Then
                                drN("qFundCode") = dtCTMMapStk(0).qLocalCode
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Account Name at Row " & i.ToString & " - " & ObjSheet("A" & i).Value & " in " & fPath)
                                FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Account Name at Row " & i.ToString & " - " & ObjSheet("A" & i).Value & " in " & fPath)
                                MessageBox.Show("Invalid Account Name", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Continue For
                            End If
                        Else
                            drN("qFundCode") = ObjSheet("A" & i).Value
                        End If
                        ' These three fund codes are excluded without any message, after mapping,
                        ' so a code mapped from column C is excluded as well.
                        If drN("qFundCode") = "RHBI-GDMF" OrElse drN("qFundCode") = "EPF-SHWORLD" OrElse drN("qFundCode") = "EPF-SHASIA" Then
                            Continue For
                        End If
                        ' Column E must map through the same external-code table. Both an empty
                        ' cell and an unmatched code reject the row.
                        If ObjSheet("E" & i).Value IsNot Nothing Then
                            Dim dtCTMMapStk As New RS_MatchingEngine.DsProGenFo.FoCTMMapStockPdfDataTable
                            dtCTMMapStk = FendarenServices.MatchingEngineService.GetFoCTMMapStockByExtCode(ObjSheet("E" & i).Value)
                            If dtCTMMapStk.Rows.Count > 0 Then
                                drN("qCPCode") = dtCTMMapStk(0).qLocalCode
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Counter Party A/C at Row " & i.ToString & " - " & ObjSheet("E" & i).Value & " in " & fPath)
                                FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Counter Party A/C at Row " & i.ToString & " - " & ObjSheet("E" & i).Value & " in " & fPath)
                                MessageBox.Show("Invalid Counter Party", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Continue For
                            End If
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Counter Party A/C at Row " & i.ToString & "in " & fPath)
                            FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Counter Party A/C at Row " & i.ToString & "in " & fPath)
                            MessageBox.Show("Invalid Counter Party", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If
                        If ObjSheet("G" & i).Value IsNot Nothing Then
                            ' This parses as (GetDesc(...) = "0") = False, so a currency is
                            ' accepted only when the lookup does not return "0". That is the
                            ' opposite test to the fund-code lookup above.
                            If FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", ObjSheet("G" & i).Value, "") = "0" = False Then
                                drN("qCurrencyCode") = ObjSheet("G" & i).Value
                            Else
                                lbMsg.Items.Add("WARNING - Invalid Ccy at Row " & i.ToString & " in " & fPath)
                                FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Ccy at Row " & i.ToString & " in " & fPath)
                                MessageBox.Show("Invalid Currency", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Continue For
                            End If
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Ccy at Row " & i.ToString & " in " & fPath)
                            FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Ccy at Row " & i.ToString & " in " & fPath)
                            MessageBox.Show("Invalid Currency", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If

                        If ObjSheet("H" & i).Value IsNot Nothing Then
                            If Not (IsDate(ObjSheet("H" & i).Value)) Then
                                ' Same yyyyMMdd text fallback as the maturity date.
                                drN("TradeDate") = DateSerial(Mid(ObjSheet("H" & i).Value, 1, 4), Mid(ObjSheet("H" & i).Value, 5, 2), Mid(ObjSheet("H" & i).Value, 7, 2))
                            Else
                                drN("TradeDate") = ObjSheet("H" & i).Value
                            End If
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Trade Date at Row " & i.ToString & " in " & fPath)
                            FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Trade Date at Row " & i.ToString & " in " & fPath)
                            MessageBox.Show("Invalid Trade Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If

                        If ObjSheet("I" & i).Value IsNot Nothing Then
                            If Not (IsDate(ObjSheet("I" & i).Value)) Then
                                ' The value date comes from column I, and the messages below call
                                ' it the start date.
                                drN("ValueDate") = DateSerial(Mid(ObjSheet("I" & i).Value, 1, 4), Mid(ObjSheet("I" & i).Value, 5, 2), Mid(ObjSheet("I" & i).Value, 7, 2))
                            Else
                                drN("ValueDate") = ObjSheet("I" & i).Value
                            End If
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Start Date at Row " & i.ToString & " in " & fPath)
                            FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Start Date at Row " & i.ToString & " in " & fPath)
                            MessageBox.Show("Invalid Start Date", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If

                        If ObjSheet("M" & i).Value = Nothing Then
                            drN("InterestRate") = 0
                        Else
                            ' The sheet holds the rate as a percentage, so 3.5 is stored as 0.035.
                            ' An empty cell gives 0 rather than rejecting the row.
                            drN("InterestRate") = ObjSheet("M" & i).Value / 100
                        End If

                        ' Principal (K) and interest (N) must both be numeric. Unlike the rate,
                        ' neither one defaults.
                        If IsNumeric(ObjSheet("K" & i).Value) Then
                            drN("UnitFaceValue") = ObjSheet("K" & i).Value
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Principle Amt at Row " & i.ToString & " in " & fPath)
                            FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Principle Amt at Row " & i.ToString & " in " & fPath)
                            MessageBox.Show("Invalid Principle Amt", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If

                        If IsNumeric(ObjSheet("N" & i).Value) Then
                            drN("InterestAmount") = ObjSheet("N" & i).Value
                        Else
                            lbMsg.Items.Add("WARNING - Invalid Interest Amount at Row " & i.ToString & " in " & fPath)
                            FendarenServices.SettingService.AddSODEODExcp("", "XenosCash", "Invalid Interest Amount at Row " & i.ToString & " in " & fPath)
                            MessageBox.Show("Invalid Interest Amount", MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Continue For
                        End If

                        If ObjSheet("O" & i).Value = Nothing Then
                            drN("Remarks") = ""
                        Else
                            drN("Remarks") = ObjSheet("O" & i).Value
                        End If

                        ' An empty column R defaults the flag to "M".
                        If ObjSheet("R" & i).Value = Nothing Then
                            drN("Flag") = "M"
                        Else
                            drN("Flag") = ObjSheet("R" & i).Value
                        End If

                        ' Imported rows start selected and marked Pending in dtSettle.
                        drN("Select") = True
                        drN("Process") = "Pending"

                        dtSettle.Rows.Add(drN)

                        ' "M" counts toward numRecord. Any other flag value, whatever its text,
                        ' counts toward numCXL.
                        If drN("Flag") = "M" Then
                            numRecord = numRecord + 1
                        Else
                            numCXL = numCXL + 1
                        End If
                    End If
                End If
                ' This check runs after each empty row. For example, if rows 40 to 50 are all
                ' empty, the count reaches 11 at row 50 and the scan stops there.
                If NullCount > 10 Then
                    Exit For
                End If
            Next
        End If
    End Sub

End Class
