' Checks every data row of the "Transaction" sheet in an Excel workbook, and only when no errors
' are listed passes the sheet to ImportProcess with the "FWD" code. RunProcess starts its own
' Excel instance in the shared xlApp field and reads rows 3 through the count given by
' GetMaxRecord. It checks each column against the local business date, fixed codes and lookups
' through UtilityService.GetDesc. Each failure becomes one text line in ListBoxExcelUpload, named
' by the header text in row 2, and the item count of that list decides whether the import runs.
' FormWaiting shows progress and is closed on both the normal path and the exception path.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports System.Xml.Serialization
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports FendarenControls
Imports DevExpress.XtraReports.UI
Imports System.Reflection
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid.Data
Imports DevExpress.Utils
Imports FendarenCommonLib
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Extensions
Imports System.Runtime.Remoting.Messaging
Imports Microsoft.Office.Interop


Partial Public Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Private Methods"


    ''' <summary>
    ''' r_bImport is set to True only just before ImportProcess is called. It is False after
    ''' validation errors or any exception, including one thrown inside ImportProcess.
    ''' ListBoxExcelUpload is not cleared here, so any entries already in it also stop the import.
    ''' </summary>
    Private Sub RunProcess(v_ExcelFilePath As String, ByRef r_bImport As Boolean)

        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet

        Dim iRowCount As Integer
        Dim szSheetName As String
        Dim dtCurDate As Date
        Dim szErrMsg As String
        Dim iGetProcent As Integer

        Dim t_pid As Integer


        Try

            ' A workbook without a sheet of this name makes the Sheets lookup below throw, which
            ' sends control straight to the Catch block.
            szSheetName = "Transaction"
            xlApp = Nothing
            ' A fresh Excel Application is created instead of attaching to a running one. This is
            ' why the exception path can find its process through the window handle and kill just
            ' this instance.
            xlApp = New Microsoft.Office.Interop.Excel.Application

            Dim XlWinPtr As System.IntPtr

            XlWinPtr = New IntPtr(0)
            XlWinPtr = New System.IntPtr(xlApp.Parent.Hwnd) ' storing the excel instance, new instances have a unique hwnd


            ' Every optional argument of Workbooks.Open is passed as Missing.Value, so Excel
            ' applies its own defaults for each of them.
            xlWorkBook = xlApp.Workbooks.Open(v_ExcelFilePath,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value,
                System.Reflection.Missing.Value)

            ' Row 1 is not read. Row 2 holds the column headers quoted in every error message, and
            ' data starts at row 3. An empty header cell makes its message fail on .Value.ToString
            ' and ends the run in the Catch block.
            xlWorkSheet = xlWorkBook.Sheets(szSheetName)

            ' The local business date is the lower bound for the four date columns B to E. A date
            ' equal to it passes, and only earlier dates are reported.
            dtCurDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(FendarenServiceRef.BoBizDateCurrenCy.BizDateLocal, 0)
            szErrMsg = ""


            Dim iRowInvalid As Integer = 0


            ' If GetMaxRecord returns less than 3, the loop never runs, the list stays as it was,
            ' and ImportProcess is still called when the list is empty.
            iRowCount = GetMaxRecord(xlWorkBook.Sheets(szSheetName))
            FormWaiting.Show()
            FormWaiting.UpdateProgressBar("Loading", 0, False)

            ' Validation does not stop at the first error. Each row runs every column check, so
            ' one row can add several messages and the user sees all problems at once.
            For i = 3 To iRowCount

                ' When column A is empty, the WC-only checks on R and S are skipped for that row.
                ' Column T then also skips its WO shortcut, because of the AndAlso guard further
                ' down.
                If IsNothing(xlWorkSheet("A" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("A2").Value.ToString & " -  is null value : Invalid Transaction Code"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                Else
                    ' The code is trimmed and upper-cased before the test, so " wc" is accepted.
                    ' Any value other than WC or WO is reported, but the remaining columns are
                    ' still checked.
                    If (Trim(UCase((xlWorkSheet("A" & i).Value.ToString))) <> "WC" And Trim(UCase((xlWorkSheet("A" & i).Value.ToString))) <> "WO") Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("A2").Value.ToString & " - " & xlWorkSheet("A" & i).Value.ToString & " : Invalid Transaction Code: Please Choose either 'WC' or 'WO'"
                        ListBoxExcelUpload.Items.Add(szErrMsg)

                    End If

                    ' Only WC rows need a stock code in R and a master ID in S. WO rows never look
                    ' at these columns.
                    If Trim(UCase((xlWorkSheet("A" & i).Value.ToString))) = "WC" Then
                        If IsNothing(xlWorkSheet("R" & i).Value) Then
                            szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("R2").Value.ToString & " -  is null value : Invalid Stock Code"
                            ListBoxExcelUpload.Items.Add(szErrMsg)
                        Else
                            ' GetDesc returning "0" is treated as "not found in the lookup table".
                            ' Any other result counts as a match, so the stock code is accepted.
                            If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaDerSecurityPdf", "qStockCode", Microsoft.VisualBasic.Trim(xlWorkSheet("R" & i).Value.ToString), "") = "0" Then
                                szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("R2").Value.ToString & " - " & xlWorkSheet("R" & i).Value.ToString & " : Invalid Stock Code for WC"
                                ListBoxExcelUpload.Items.Add(szErrMsg)
                            End If
                        End If
                    End If

                    If Trim(UCase((xlWorkSheet("A" & i).Value.ToString))) = "WC" Then
                        If IsNothing(xlWorkSheet("S" & i).Value) Then
                            szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("S2").Value.ToString & " -  is null value : Invalid Master ID"
                            ListBoxExcelUpload.Items.Add(szErrMsg)
                        Else
                            ' The extra "AND qMasterFlag=1" clause limits the lookup to flagged
                            ' rows. A master ID that exists but is not flagged is reported the
                            ' same way as an unknown one.
                            If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qMasterID", "BoAAAPositionMstHst", "qMasterID", Microsoft.VisualBasic.Trim(xlWorkSheet("S" & i).Value.ToString), "AND qMasterFlag=1") = "0" Then
                                szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("S2").Value.ToString & " - " & xlWorkSheet("S" & i).Value.ToString & " : Invalid Master ID"
                                ListBoxExcelUpload.Items.Add(szErrMsg)
                            End If
                        End If
                    End If
                End If

                ' Dates in B to E are compared directly with dtCurDate using late binding. For
                ' example, with a business date of 10 March, a trade date of 9 March is reported
                ' and 10 March passes.
                If IsNothing(xlWorkSheet("B" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("B2").Value.ToString & " -  is null value : Invalid Trade Date"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                ElseIf xlWorkSheet("B" & i).Value < dtCurDate Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("B2").Value.ToString & " - " & xlWorkSheet("B" & i).Value.ToString & " : Invalid Trade Date as " & xlWorkSheet("B" & i).Value.ToString & " < " & dtCurDate
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                End If

                If IsNothing(xlWorkSheet("C" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("C2").Value.ToString & " -  is null value : Invalid Settlement Date"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                ElseIf xlWorkSheet("C" & i).Value < dtCurDate Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("C2").Value.ToString & " - " & xlWorkSheet("C" & i).Value.ToString & " : Invalid Settlement Date as " & xlWorkSheet("C" & i).Value.ToString & " < " & dtCurDate
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                End If


                If IsNothing(xlWorkSheet("D" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("D2").Value.ToString & " -  is null value : Invalid Maturity Date"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                ElseIf xlWorkSheet("D" & i).Value < dtCurDate Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("D2").Value.ToString & "- " & xlWorkSheet("D" & i).Value.ToString & " : Invalid Maturity Date as " & xlWorkSheet("D" & i).Value.ToString & " < " & dtCurDate
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                End If

                If IsNothing(xlWorkSheet("E" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("E2").Value.ToString & " -  is null value : Invalid Fixing Date"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                ElseIf xlWorkSheet("E" & i).Value < dtCurDate Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("E2").Value.ToString & "- " & xlWorkSheet("E" & i).Value.ToString & " : Invalid Fixing Date as " & xlWorkSheet("E" & i).Value.ToString & " < " & dtCurDate
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                End If

                If IsNothing(xlWorkSheet("F" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("F2").Value.ToString & " -  is null value : Invalid Counter Party"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                Else
                    ' Unlike the "0" tests above, counterparty and fund codes pass only if GetDesc
                    ' returns exactly the text that was sent. The cell value is neither trimmed
                    ' nor upper-cased here, so any difference between the sent text and the
                    ' returned text is reported as an invalid code.
                    If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAACounterPartySdf", "qCPCode", xlWorkSheet("F" & i).Value.ToString, "") <> xlWorkSheet("F" & i).Value.ToString Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("F2").Value.ToString & " - " & xlWorkSheet("F" & i).Value.ToString & " : Invalid Counter Party"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    End If
                End If

                'G -------------------------------------------------------------------------------------------------------

                If IsNothing(xlWorkSheet("G" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("G2").Value.ToString & " -  is null value : Invalid Currency Pair"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                Else
                    If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", UCase(xlWorkSheet("G" & i).Value.ToString), "") = "0" Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("G2").Value.ToString & " - " & xlWorkSheet("G" & i).Value.ToString & " : Invalid Currency Pair"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    Else

                        Dim c1, c2 As String

                        ' c1 and c2 are taken from the upper-cased pair with GetParam, using "/"
                        ' as the separator and positions 1 and 2. They are the only values allowed
                        ' in H and I.
                        c1 = ClassCommonLib.GetParam(UCase((xlWorkSheet("G" & i).Value.ToString)), "/", 1).ToString
                        c2 = ClassCommonLib.GetParam(UCase((xlWorkSheet("G" & i).Value.ToString)), "/", 2).ToString


                        'Hedge Currency
                        If IsNothing(xlWorkSheet("H" & i).Value) Then
                            szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("H2").Value.ToString & " -  is null value : Invalid Hedge Currency"
                            ListBoxExcelUpload.Items.Add(szErrMsg)

                        Else
                            ' H is trimmed and upper-cased before the comparison. For example, if
                            ' c1 and c2 are "USD" and "MYR", an entry of "myr " passes and "EUR"
                            ' is reported.
                            If (Trim(UCase((xlWorkSheet("H" & i).Value.ToString))) <> c1 And Trim(UCase((xlWorkSheet("H" & i).Value.ToString))) <> c2) Then
                                szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("H2").Value.ToString & " - " & xlWorkSheet("H" & i).Value.ToString & " : Invalid Hedge Currency"
                                ListBoxExcelUpload.Items.Add(szErrMsg)
                            End If
                        End If

                        'Settlement Currency
                        If IsNothing(xlWorkSheet("I" & i).Value) Then
                            szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("I2").Value.ToString & " -  is null value : Invalid Settlement Currency"
                            ListBoxExcelUpload.Items.Add(szErrMsg)
                        Else
                            If (Trim(UCase((xlWorkSheet("I" & i).Value.ToString))) <> c1 And Trim(UCase((xlWorkSheet("I" & i).Value.ToString))) <> c2) Then
                                szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("I2").Value.ToString & " - " & xlWorkSheet("I" & i).Value.ToString & " : Invalid Settlement Currency"
                                ListBoxExcelUpload.Items.Add(szErrMsg)
                            End If
                        End If

                        ' Hedge and settlement currency must differ. For example, H = "USD" with I
                        ' = "usd" is reported, even though each passed its own check against the
                        ' pair.
                        If Not IsNothing(xlWorkSheet("H" & i).Value) And Not IsNothing(xlWorkSheet("I" & i).Value) Then
                            If Trim(UCase((xlWorkSheet("H" & i).Value.ToString))) = Trim(UCase((xlWorkSheet("I" & i).Value.ToString))) Then
                                szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("H2").Value.ToString & " - " & xlWorkSheet("H" & i).Value.ToString & ", Column: " & xlWorkSheet("I2").Value.ToString & " - " & xlWorkSheet("I" & i).Value.ToString & " : Invalid Hedge Currency and Settlement Currency"
                                ListBoxExcelUpload.Items.Add(szErrMsg)
                            End If
                        End If
                    End If
                End If



                If IsNothing(xlWorkSheet("J" & i).Value) Then
                    szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("J2").Value.ToString & " -  is null value : Invalid Fund Code"
                    ListBoxExcelUpload.Items.Add(szErrMsg)
                Else
                    ' A fund must exist in the fund table and also have ShadowFlag equal to 0. The
                    ' flag is read with a second GetDesc call and converted with CInt, so a
                    ' non-numeric result throws into the Catch block.
                    If FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlWorkSheet("J" & i).Value.ToString, "") <> xlWorkSheet("J" & i).Value.ToString Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("J2").Value.ToString & " - " & xlWorkSheet("J" & i).Value.ToString & " : Invalid Fund Code"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    ElseIf CInt(FendarenServiceRef.FendarenServices.UtilityService.GetDesc("ShadowFlag", "aaAAAFundSdf", "qFundCode", xlWorkSheet("J" & i).Value.ToString, "")) <> 0 Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("J2").Value.ToString & " - " & xlWorkSheet("J" & i).Value.ToString & " : Invalid Shadow Fund"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    End If
                End If

                ' An empty K, T, L or N cell is written back as 0 in the open sheet. ImportProcess
                ' then reads a number from these cells, not an empty value. Face value in M has no
                ' such default and is required.
                If IsNothing(xlWorkSheet("K" & i).Value) Then
                    xlWorkSheet("K" & i).Value = 0
                Else
                    If Not IsNumeric(xlWorkSheet("K" & i).Value) Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("K2").Value.ToString & " - " & xlWorkSheet("K" & i).Value.ToString & " : Invalid Ref. Forward Price"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    End If
                End If

                If IsNothing(xlWorkSheet("T" & i).Value) Then
                    xlWorkSheet("T" & i).Value = 0
                Else

                    ' For WO rows any value in T is overwritten with 0, whether or not it is
                    ' numeric, so T is validated as a number only on rows that are not WO.
                    If Not IsNothing(xlWorkSheet("A" & i).Value) AndAlso Trim(UCase((xlWorkSheet("A" & i).Value.ToString))) = "WO" Then
                        xlWorkSheet("T" & i).Value = 0
                    Else
                        If Not IsNumeric(xlWorkSheet("T" & i).Value) Then
                            szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("T2").Value.ToString & " - " & xlWorkSheet("T" & i).Value.ToString & " : Invalid Contract Ref. Forward Price"
                            ListBoxExcelUpload.Items.Add(szErrMsg)
                        End If
                    End If
                End If

                If IsNothing(xlWorkSheet("L" & i).Value) Then
                    xlWorkSheet("L" & i).Value = 0
                Else
                    If Not IsNumeric(xlWorkSheet("L" & i).Value) Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("L2").Value.ToString & " - " & xlWorkSheet("L" & i).Value.ToString & " : Invalid Forward Price"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    End If
                End If

                ' IsNumeric returns False for an empty cell, so one test catches both the missing
                ' and the non-numeric face value. The inner branch only picks the wording of the
                ' message.
                If Not IsNumeric(xlWorkSheet("M" & i).Value) Then
                    If IsNothing(xlWorkSheet("M" & i).Value) Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("M2").Value.ToString & " -  is null value : Invalid Face Value"
                    Else
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("M2").Value.ToString & " - " & xlWorkSheet("M" & i).Value.ToString & " : Invalid Face Value"
                    End If

                    ListBoxExcelUpload.Items.Add(szErrMsg)
                End If

                'N
                If IsNothing(xlWorkSheet("N" & i).Value) Then
                    xlWorkSheet("N" & i).Value = 0
                Else
                    If Not IsNumeric(xlWorkSheet("N" & i).Value) Then
                        szErrMsg = "Row " & i.ToString & ", Column: " & xlWorkSheet("N2").Value.ToString & " - " & xlWorkSheet("N" & i).Value.ToString & " : Invalid Net Proceed"
                        ListBoxExcelUpload.Items.Add(szErrMsg)
                    End If
                End If

                ' The loop fills the bar only up to 90 and leaves the last part for the import and
                ' cleanup. For example, with iRowCount = 12 and i = 6 the value is 6 / 12 * 90 =
                ' 45.
                iGetProcent = Math.Round((i / iRowCount) * 90, 2, MidpointRounding.AwayFromZero)
                FormWaiting.UpdateProgressBar("Loading", iGetProcent, False)

            Next


            ' A non-empty list means at least one validation message, so nothing is imported.
            If ListBoxExcelUpload.ItemCount > 0 Then
                r_bImport = False
            Else

                ' The flag is set before the call, so if ImportProcess throws, the Catch block
                ' puts it back to False.
                r_bImport = True
                ImportProcess("FWD", xlWorkBook.Sheets(szSheetName), iRowCount)

            End If

            FormWaiting.UpdateProgressBar("Done", 100, False)
            FormWaiting.Close()

            ' DisplayAlerts is turned off before closing, because cells may have been written with
            ' 0 above and closing would otherwise stop on a save prompt.
            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()

        Catch ex As Exception

            FormWaiting.Close()

            ' Any failure, in validation, in the lookups or in ImportProcess, reports the run as
            ' not imported.
            r_bImport = False

            ' Excel is cleaned up and killed here only when the policy asks for a rethrow. Otherwise
            ' the exception is swallowed and btnImport_Click closes and kills Excel after this
            ' returns.
            Dim bRethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            ' The window handle is read again while Excel is still running, because the
            ' Application object cannot be queried once Quit has been called.
            If bRethrow AndAlso xlApp IsNot Nothing Then
                Dim XlWinPtr As System.IntPtr

                XlWinPtr = New IntPtr(0)

                XlWinPtr = New System.IntPtr(xlApp.Parent.Hwnd)

                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                ' The collection and finalizer wait let .NET release its COM references to Excel
                ' before the process is ended by its id.
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()

                ' GetWindowThreadProcessId turns the Excel window handle into its process id.
                ' Killing that id ends only the instance created above, so other Excel windows the
                ' user has open are left alone.
                GetWindowThreadProcessId(XlWinPtr, t_pid)
                System.Diagnostics.Process.GetProcessById(t_pid).Kill() 'Kill the new instance of Excel.
            End If

            ' The rethrow happens only after Excel has been shut down, so the caller does not
            ' receive the exception while the Excel instance is still running.
            If bRethrow Then
                Throw

            End If
        End Try

    End Sub


#End Region


End Class
