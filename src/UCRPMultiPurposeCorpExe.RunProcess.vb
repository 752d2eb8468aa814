' Reads the "Events" sheet of an Excel workbook through COM interop, checks each data row column
' by column, and fills defaults into blank optional cells before handing the sheet to
' ImportProcess. RunProcess opens a new Excel instance held in the shared xlApp field, and each
' exit path turns off alerts, closes the workbooks and quits that instance. Fund, currency and
' stock codes are checked against UtilityService.GetDesc lookups. Errors from all rows are
' gathered into one message, and any error stops the import. r_bImport tells the caller whether
' ImportProcess ran to completion.
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenMultiLingual
Imports FendarenServiceRef
Partial Public Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Run Process "

    ''' <summary>
    ''' Rows run from 2 to the count from GetMaxRecord, so row 1 must be the header row, and its
    ''' cells supply the column names used in error messages.
    ''' </summary>
    Private Sub RunProcess(ByVal v_ExcelFilePath As String, ByRef r_bImport As Boolean)

        Dim MS_Wb As Microsoft.Office.Interop.Excel.Workbook
        Dim MS_Ws As Microsoft.Office.Interop.Excel.Worksheet

        Dim v_SheetName As String
        Dim v_RecCount As Integer
        Dim v_ErrMsg As String = ""
        Dim j As Integer

        ' This is cleared first so that an error return or an exception leaves the caller seeing
        ' no import.
        r_bImport = False

        Try
            'set sheet name
            v_SheetName = "Events"
            xlApp = New Microsoft.Office.Interop.Excel.Application 'a new Excel instance is opened and kept in xlApp
            Dim p_iExcelHwnd As System.IntPtr = IntPtr.Zero
            p_iExcelHwnd = New IntPtr(xlApp.Parent.Hwnd)

            MS_Wb = xlApp.Workbooks.Open(v_ExcelFilePath)
            MS_Ws = MS_Wb.Sheets(v_SheetName)
            Dim sTradeDate As String = FendarenServices.UtilityService.GetBoBizDate(1, 0)

            'Get Max Record
            v_ErrMsg = ""
            ' If this returns less than 2, the loop body never runs, and with no errors the sheet
            ' goes straight to ImportProcess.
            v_RecCount = GetMaxRecord(MS_Wb.Sheets(v_SheetName))

            For j = 2 To v_RecCount ' Skip the header
                'AA - FundCode
                If IsNothing(MS_Ws.Range("A" & j).Value) Then
                    ' Each message is joined to the previous ones with a CRLF, added only when
                    ' some text already exists. For example, a blank A5 under header "Fund" gives
                    ' "Row 5, Column: Fund -  is null value : Invalid Fund Code".
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("A1").Value.ToString & " - " & " is null value" & " : Invalid Fund Code"
                ElseIf FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode",
                                                                    MS_Ws.Range("A" & j).Value.ToString, "") <> MS_Ws.Range("A" & j).Value.ToString Then
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("A1").Value.ToString & " - " & MS_Ws.Range("A" & j).Value.ToString & " : Invalid Fund Code"
                End If
                'Asset class
                If IsNothing(MS_Ws.Range("B" & j).Value) Then

                    ' Asset class is only checked for presence, with no lookup.
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("B1").Value.ToString & " - " & " is null value" & " : Invalid Asset Class"
                End If
                'Currency
                If IsNothing(MS_Ws.Range("C" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("C1").Value.ToString & " - " & " is null value" & " : Invalid Currency"
                ElseIf FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode",
                                                                    MS_Ws.Range("C" & j).Value.ToString, "") <> MS_Ws.Range("C" & j).Value.ToString Then
                        v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("C1").Value.ToString & " - " & MS_Ws.Range("C" & j).Value.ToString & " : Invalid Currency"
                End If

                'Stock Code
                If IsNothing(MS_Ws.Range("D" & j).Value) Then
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("D1").Value.ToString & " - " & " is null value" & " : Invalid Stock Code"
                ElseIf FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode",
                                                                    MS_Ws.Range("D" & j).Value.ToString, "") <> MS_Ws.Range("D" & j).Value.ToString Then
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("D1").Value.ToString & " - " & MS_Ws.Range("D" & j).Value.ToString & " : Invalid Stock Code"
                End If

                'Trade Date
                If IsNothing(MS_Ws.Range("F" & j).Value) Then
                    ' Trade date is only checked for presence, not for date format.
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("F1").Value.ToString & " - " & " is null value" & " : Invalid Trade Date"
                End If
                'SettleDate
                If IsNothing(MS_Ws.Range("G" & j).Value) Then
                    ' A blank settle date takes the trade date. If both are blank, G stays empty
                    ' and the trade date error is already recorded.
                    MS_Ws.Range("G" & j).Value = MS_Ws.Range("F" & j).Value
                End If

                'Units
                If IsNothing(MS_Ws.Range("H" & j).Value) Then
                    ' Blank numeric cells are written back as 0 into the open sheet, so
                    ' ImportProcess reads 0 rather than an empty value. Non-numeric text is
                    ' reported instead.
                    MS_Ws.Range("H" & j).Value = 0
                ElseIf Not IsNumeric(MS_Ws.Range("H" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("H1").Value.ToString & " - " & MS_Ws.Range("H" & j).Value.ToString & " : Invalid Units"
                End If

                'Cost
                If IsNothing(MS_Ws.Range("I" & j).Value) Then
                    MS_Ws.Range("I" & j).Value = 0
                ElseIf Not IsNumeric(MS_Ws.Range("I" & j).Value) Then
                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("I1").Value.ToString & " - " & MS_Ws.Range("I" & j).Value.ToString & " : Invalid Cost"
                End If

                'TEIncome

                If IsNothing(MS_Ws.Range("J" & j).Value) Then
                    MS_Ws.Range("J" & j).Value = 0
                ElseIf Not IsNumeric(MS_Ws.Range("J" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("J1").Value.ToString & " - " & MS_Ws.Range("J" & j).Value.ToString & " : Invalid TE Income"
                End If

                'Gains
                If IsNothing(MS_Ws.Range("K" & j).Value) Then
                    MS_Ws.Range("K" & j).Value = 0
                ElseIf Not IsNumeric(MS_Ws.Range("K" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("K1").Value.ToString & " - " & MS_Ws.Range("K" & j).Value.ToString & " : Invalid Gains"
                End If

                'Expenses
                If IsNothing(MS_Ws.Range("L" & j).Value) Then
                    MS_Ws.Range("L" & j).Value = 0
                ElseIf Not IsNumeric(MS_Ws.Range("L" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("L1").Value.ToString & " - " & MS_Ws.Range("L" & j).Value.ToString & " : Invalid Expenses"
                End If

                If IsNothing(MS_Ws.Range("M" & j).Value) Then
                    MS_Ws.Range("M" & j).Value = 0
                ElseIf Not IsNumeric(MS_Ws.Range("M" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("M1").Value.ToString & " - " & MS_Ws.Range("M" & j).Value.ToString & " : Invalid Proceed"
                End If

                If IsNothing(MS_Ws.Range("N" & j).Value) Then
                    ' Unlike the other numeric columns, a blank in N defaults to 1 rather than 0.
                    MS_Ws.Range("N" & j).Value = 1
                ElseIf Not IsNumeric(MS_Ws.Range("N" & j).Value) Then

                    v_ErrMsg = v_ErrMsg + IIf(v_ErrMsg = "", "", vbCrLf) + "Row " & j.ToString & ", Column: " & MS_Ws.Range("N1").Value.ToString & " - " & MS_Ws.Range("N" & j).Value.ToString & " : Invalid Proceed"
                End If

                If IsNothing(MS_Ws.Range("O" & j).Value) Then
                    ' A blank in column O is filled with "DF" before import.
                    MS_Ws.Range("O" & j).Value = "DF"
                End If

            Next

            ' Reporting waits until every row is checked, so the user sees all problems in one
            ' box, and nothing is imported if any exist.
            If v_ErrMsg <> "" Then
                MessageBox.Show(v_ErrMsg, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' The default fills have changed the workbook, so alerts are turned off to keep
                ' Close from waiting on a save prompt.
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                Return
            End If

            'Import without blank records
            ImportProcess("EQT", MS_Wb.Sheets(v_SheetName), v_RecCount)
            ' This is set only after ImportProcess returns without throwing, so an import failure
            ' goes to the Catch with the flag still False.
            r_bImport = True

            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()

        Catch oExcept As Exception

            ' The waiting form is closed before the exception is handled so that it does not stay
            ' on screen over any error display.
            FormWaiting.Close()
            ' The Excel cleanup and rethrow happen only when the policy returns True. Otherwise
            ' the exception is absorbed here and r_bImport stays False.
            If ExceptionPolicy.HandleException(oExcept, "PresentationPolicy") Then
                Dim p_iExcelHwnd As System.IntPtr = IntPtr.Zero
                Dim hwnd As System.IntPtr
                ' The Excel window handle is read before Quit, because it is needed afterwards to
                ' find the owning process.
                hwnd = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                ' Collecting and waiting for finalizers lets the COM wrappers release their
                ' references before the process is located and killed.
                GC.Collect()
                GC.WaitForPendingFinalizers()
                Dim processId As Integer
                ' The handle is mapped to its process ID so that the Excel process can be killed
                ' outright if Quit left it running.
                GetWindowThreadProcessId(hwnd, processId)
                System.Diagnostics.Process.GetProcessById(processId).Kill()
                ' The original exception is rethrown with its stack intact once Excel has been
                ' shut down.
                Throw
            End If
        End Try

    End Sub

#End Region

End Class
