' Imports FX deal rows from a user-chosen Excel workbook into this deal entry control using Excel
' automation. btnImport_Click picks the file, clears the error list and grid, and hands the path
' to RunProcess. RunProcess opens the workbook, requires a sheet named "Transaction", and checks
' each data row against lookup services, adding a message to ListBoxExcelUpload for each problem.
' Only when no message was added does it clear validator errors and pass the sheet to
' ImportProcess, and ImportMode then locks or unlocks the entry controls. The shared fields xlApp
' and ipExcelHwnd carry the Excel instance and its window handle from RunProcess back to the click
' handler, which shuts Excel down and kills its process.
Imports DevExpress.XtraBars
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports FendarenServiceRef

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Splits the code on "*" and looks up parts 1 and 2 joined by "/", so "X*USD*EUR" is looked up
    ''' as "USD/EUR"; the code needs at least three parts or the index raises an error.
    ''' </summary>
    Private Function GetCcyPairFromStockCode(ByVal v_sStockCode As String) As String
        Dim sCcyPair() As String
        GetCcyPairFromStockCode = ""
        sCcyPair = v_sStockCode.Split("*")

        Dim dscurrencypairDetail As New RS_SDFRateRef.dsSDFRateRef.aaAAACurrencyPairSdfDataTable
        dscurrencypairDetail = FendarenServices.SDFRateRefService.GetCurrencyPairDetails(sCcyPair(1) & "/" & sCcyPair(2))

        ' Zero matches or more than one match both leave the empty result.
        If dscurrencypairDetail.Rows.Count = 1 Then
            GetCcyPairFromStockCode = dscurrencypairDetail(0).qCurrencyPair
        End If
    End Function

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try

            Dim openFileDialog As New OpenFileDialog()

            openFileDialog.Title = MYLanguage.Hdr_OpenFileDialog

            openFileDialog.InitialDirectory = "C:\"


            ' A cancelled dialog returns before any Excel cleanup, since RunProcess has not
            ' created an Excel instance on this path.
            If openFileDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            If openFileDialog.FileName <> "" Then
                Dim szFilePath As String
                szFilePath = openFileDialog.FileName
                ' RunProcess receives this flag ByRef and overwrites it with the import outcome.
                bImport = True
                ListBoxExcelUpload.Items.Clear()
                gcFxTrn.DataSource.Clear()
                RunProcess(szFilePath, bImport)
            End If
            ' Turning alerts off lets Workbooks.Close discard the 0 values RunProcess wrote into
            ' blank cells without prompting the user to save.
            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()

            xlApp.Quit()
            Dim handle As New IntPtr()

            ' Quit alone may leave the Excel process running while COM references remain, so the
            ' process id is taken from the application window handle, read in RunProcess before
            ' Excel was quit, and the process is killed.
            handle = ipExcelHwnd
            ' Collecting and waiting for finalizers releases COM wrappers that are no longer
            ' referenced before the process id is looked up.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            Dim excelproc As Integer
            ' Fills excelproc ByRef with the id of the process that owns the saved Excel window.
            GetWindowThreadProcessId(handle, excelproc)
            Dim excelProcess As Process = Process.GetProcessById(excelproc)

            excelProcess.Kill()
        Catch ex As Exception
            ' Cleanup and the rethrow run only when the exception policy asks for the exception to
            ' be propagated; Throw keeps the original stack.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Dim iExcelProcessID As Integer
                Dim ipExcelProcessID As IntPtr = IntPtr.Zero
                ' The handle was read in RunProcess before Excel was quit, so the Excel process can
                ' still be found after shutdown.
                ipExcelProcessID = ipExcelHwnd
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GetWindowThreadProcessId(ipExcelProcessID, iExcelProcessID)
                Process.GetProcessById(iExcelProcessID).Kill()
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' On return, r_bImport is False after row errors or an exception and True after a successful
    ''' import; when the sheet is missing it keeps the value the caller passed.
    ''' </summary>
    Private Sub RunProcess(ByVal v_ExcelFilePath As String, ByRef r_bImport As Boolean)
        Dim sSheetNameUpload As String = "Transaction"
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet
        Dim sRow As String
        Dim r As Integer
        Dim bSheetNameExist As Boolean
        Dim imaxrecord As Integer
        Dim iprogress As Integer
        Try
            xlApp = New Excel.Application
            ' The window handle is captured right after Excel starts, so the process can still be
            ' found and killed after the workbook is closed and Excel is quit.
            ipExcelHwnd = New IntPtr(xlApp.Parent.Hwnd)
            xlWorkBook = xlApp.Workbooks.Open(v_ExcelFilePath)
            bSheetNameExist = False

            For Each wsheet In xlWorkBook.Sheets
                If wsheet.Name = sSheetNameUpload Then
                    bSheetNameExist = True
                    Exit For
                End If
            Next

            If bSheetNameExist = False Then
                MessageBox.Show("Sheet name " & sSheetNameUpload & " not found. Please make sure it is the correct upload file.", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                xlWorkSheet = xlWorkBook.Sheets(sSheetNameUpload)

                FendarenServices.UtilityService.GetBoBizDate(1, 0)

                sRow = ""
                iprogress = 0
                ' GetMaxRecord supplies the last row to scan; the loop below starts at row 3
                ' because rows 1 and 2 are header rows.
                imaxrecord = GetMaxRecord(xlWorkBook.Sheets(sSheetNameUpload))
                FormWaiting.Show()
                FormWaiting.UpdateProgressBar("Loading", 0, False)
                ' Each message names the column by its row-2 header, so for a blank B5 it reads
                ' "Row 5, Column: <B2 text> -  is null value : Invalid Trade Date"; an empty
                ' header cell in row 2 makes ToString fail and the whole run goes to the catch
                ' block.
                For r = 3 To imaxrecord
                    If IsNothing(xlWorkSheet.Range("A" & r).Value) = True Then
                        sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("A2").Value.ToString & " -  is null value : Invalid Transaction Code"
                        ListBoxExcelUpload.Items.Add(sRow)
                    End If
                    If IsNothing(xlWorkSheet.Range("B" & r).Value) = True Then
                        sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("B2").Value.ToString & " -  is null value : Invalid Trade Date"
                        ListBoxExcelUpload.Items.Add(sRow)
                    End If
                    If IsNothing(xlWorkSheet.Range("C" & r).Value) = True Then
                        sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("C2").Value.ToString & " -  is null value : Invalid Settlement Date"
                        ListBoxExcelUpload.Items.Add(sRow)
                    End If
                    If IsNothing(xlWorkSheet.Range("D" & r).Value) = True Then
                        sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("D2").Value.ToString & " -  is null value : Invalid Counter Party"
                        ListBoxExcelUpload.Items.Add(sRow)
                    Else
                        ' A counterparty is valid only when the lookup returns the same trimmed
                        ' code that was sent.
                        If FendarenServices.UtilityService.GetDesc("qCPCode", "aaAAACounterPartySdf", "qCPCode", Trim(xlWorkSheet.Range("D" & r).Value.ToString), "") <> Trim(xlWorkSheet.Range("D" & r).Value.ToString) Then
                            sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("D2").Value.ToString & " - " & xlWorkSheet.Range("D" & r).Value.ToString & " : Invalid Counter Party"
                            ListBoxExcelUpload.Items.Add(sRow)
                        End If
                    End If
                    If IsNothing(xlWorkSheet.Range("E" & r).Value) = True Then
                        sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("E2").Value.ToString & " -  is null value : Invalid Currency Pair"
                        ListBoxExcelUpload.Items.Add(sRow)
                    Else
                        ' The pair is upper-cased before lookup and is rejected only when the
                        ' lookup returns "0"; any other return value passes.
                        If FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaAAACurrencyPairSdf", "qCurrencyPair", UCase(xlWorkSheet.Range("E" & r).Value.ToString), "") = "0" Then
                            sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("E2").Value.ToString & " - " & xlWorkSheet.Range("E" & r).Value.ToString & " : Invalid Currency Pair"
                            ListBoxExcelUpload.Items.Add(sRow)
                        End If
                    End If
                    If IsNothing(xlWorkSheet.Range("F" & r).Value) = True Then
                        sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("F2").Value.ToString & " -  is null value : Invalid Fund Code"
                        ListBoxExcelUpload.Items.Add(sRow)
                    Else
                        ' The fund code is compared untrimmed, so it must match the stored code
                        ' exactly.
                        If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlWorkSheet.Range("F" & r).Value.ToString, "") <> xlWorkSheet.Range("F" & r).Value.ToString Then
                            sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("F2").Value.ToString & " - " & xlWorkSheet.Range("F" & r).Value.ToString & " : Invalid Fund Code"
                            ListBoxExcelUpload.Items.Add(sRow)
                        Else
                            ' A fund that exists but has a nonzero ShadowFlag is rejected; a
                            ' non-numeric flag makes CInt throw into the catch block.
                            If CInt(FendarenServices.UtilityService.GetDesc("ShadowFlag", "aaAAAFundSdf", "qFundCode", xlWorkSheet.Range("F" & r).Value.ToString, "")) <> 0 Then
                                sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("F2").Value.ToString & " - " & xlWorkSheet.Range("F" & r).Value.ToString & " : Invalid Shadow Fund"
                                ListBoxExcelUpload.Items.Add(sRow)
                            End If
                        End If
                    End If
                    If IsNothing(xlWorkSheet.Range("G" & r).Value) = True Then
                        xlWorkSheet.Range("G" & r).Value = 0
                    Else
                        If IsNumeric(xlWorkSheet.Range("G" & r).Value) = False Then
                            sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("G2").Value.ToString & " - " & xlWorkSheet.Range("G" & r).Value.ToString & " : Invalid Exchange Rate"
                            ListBoxExcelUpload.Items.Add(sRow)
                        End If
                    End If
                    If IsNothing(xlWorkSheet.Range("H" & r).Value) = True Then
                        xlWorkSheet.Range("H" & r).Value = 0
                    Else
                        If IsNumeric(xlWorkSheet.Range("H" & r).Value) = False Then
                            sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("H2").Value.ToString & " - " & xlWorkSheet.Range("H" & r).Value.ToString & " : Invalid Round Amount"
                            ListBoxExcelUpload.Items.Add(sRow)
                        End If
                    End If
                    If IsNothing(xlWorkSheet.Range("I" & r).Value) = True Then
                        xlWorkSheet.Range("I" & r).Value = 0
                    Else
                        If IsNumeric(xlWorkSheet.Range("I" & r).Value) = False Then
                            sRow = "Row " & r.ToString & ", Column: " & xlWorkSheet.Range("I2").Value.ToString & " - " & xlWorkSheet.Range("I" & r).Value.ToString & " : Invalid Settle Amount"
                            ListBoxExcelUpload.Items.Add(sRow)
                        End If
                    End If

                    ' Validation fills 0 to 90 percent and the final "Done" call sets 100; for
                    ' example row 3 of 7 gives 3/7*90 = 38.57, stored in an Integer as 39.
                    iprogress = Math.Round((r / imaxrecord) * 90, 2, MidpointRounding.AwayFromZero)
                    FormWaiting.UpdateProgressBar("Loading", iprogress, False)
                Next
                ' Any single message blocks the whole sheet, so rows are imported all together or
                ' not at all.
                If ListBoxExcelUpload.ItemCount > 0 Then
                    r_bImport = False
                    ImportMode(r_bImport)
                    grpUploadErrorList.Visible = True
                Else
                    r_bImport = True
                    ' Old validator errors are cleared before ImportProcess fills the controls, so
                    ' earlier error marks do not remain.
                    RemoveDVPControlError()
                    Call ImportProcess("FRX", xlWorkBook.Sheets(sSheetNameUpload), imaxrecord)
                    ImportMode(r_bImport)
                End If
                FormWaiting.UpdateProgressBar("Done", 100, False)
            End If
            ' The waiting form is closed on both paths, including when the sheet was not found and
            ' was never shown.
            FormWaiting.Close()

            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()

            ' Excel is quit here, and the click handler then kills the process using the handle
            ' saved in ipExcelHwnd.
            xlApp.Quit()
        Catch ex As Exception
            ' The waiting form is closed and the controls are unlocked before the exception policy
            ' runs, so the screen stays usable even when the exception is swallowed.
            FormWaiting.Close()
            r_bImport = False
            ImportMode(r_bImport)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Dim iExcelProcessID As Integer
                Dim ipExcelProcessID As IntPtr = IntPtr.Zero
                ' Here the handle is read from the live xlApp, which is still running because the
                ' catch block runs before the quit in the try body.
                ipExcelProcessID = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GetWindowThreadProcessId(ipExcelProcessID, iExcelProcessID)
                Process.GetProcessById(iExcelProcessID).Kill()
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes the error mark that dvpFXDeal placed on each control in objValidate.
    ''' </summary>
    Private Sub RemoveDVPControlError()
        Dim objBaseControl As Object
        For Each objBaseControl In objValidate
            dvpFXDeal.RemoveControlError(objBaseControl)
        Next
    End Sub

    ''' <summary>
    ''' Returns the opposite of bValue.
    ''' </summary>
    Private Function Negate(ByVal bValue As Boolean) As Boolean
        If bValue = True Then
            Negate = False
        Else
            Negate = True
        End If
    End Function
    ''' <summary>
    ''' True disables gcOrderInfo and btnList during an import, and False enables them again;
    ''' HandleAppearance then refreshes the look of the control for the new state.
    ''' </summary>
    Private Sub ImportMode(ByVal bImportMode As Boolean)
        gcOrderInfo.Enabled = Negate(bImportMode)
        btnList.Enabled = Negate(bImportMode)

        HandleAppearance()
    End Sub
End Class
