' Runs transaction processing for either internal product types or external manager files,
' depending on which option CmbIntExt has selected, and reports progress in ListExtUpload and in
' the grid counters. The internal path walks the GridTranInt rows behind a splash screen, resets
' each row's counters and calls the processing service for each flagged row. The external path
' checks the selected manager rows, flags matching rows in the shared DTBnd, DTCsh and DTEqt
' tables, and sends each non-empty table to the batch service. It then marks those categories done
' and clears the flags again. Any exception closes the splash first and then goes to an exception
' policy.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Partial Public Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub RunProcess()
        Try
            ' The cycle is sent as the combo's zero-based index, not its text, so reordering the
            ' combo items changes the value the service receives.
            Dim iCycle As Integer = CmbCycle.SelectedIndex
            Dim DTTranInt As DataTable = GridTranInt.DataSource
            Dim sType As String
            Dim sProductType As String
            If CmbIntExt.SelectedIndex = 0 Then
                ' Closes any splash left open before showing a new one; False keeps CloseForm from
                ' throwing when no splash is showing.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
                Threading.Thread.Sleep(300) 'Since Show form is Async,we need slight delay

                Dim nCntPending As Integer = 0
                Dim nCntFailed As Integer = 0
                Dim sMsg As String
                For I As Integer = 0 To DTTranInt.Rows.Count - 1
                    sType = DTTranInt(I)("Type")
                    sProductType = DTTranInt(I)("qProductType")

                    ' Total is refreshed for every row, including rows that are not flagged to
                    ' run, and Done, Pending and Failed are zeroed. A row that is skipped
                    ' therefore shows zero outstanding work and adds nothing to the sums below.
                    Dim nMax As Integer = GetMaxRecord(sType, sProductType, Nothing, 0)
                    Dim nCnt As Integer = 0

                    DTTranInt(I)("Total") = nMax
                    DTTranInt(I)("Done") = 0
                    DTTranInt(I)("Pending") = 0
                    DTTranInt(I)("Failed") = 0

                    bCompleted = False
                    If DTTranInt(I)("iProcess") = 1 Then    'Run only check
                        sMsg = ""
                        ' The row's Pending, Done and Failed cells and sMsg are handed to the
                        ' service as arguments. The cells are reset to 0 just above, and the sums
                        ' after this block read them back.
                        Call FendarenServices.ProcessingService.TranProcessing(sProductType, iCycle,
                                                                            DTTranInt(I)("Pending"), DTTranInt(I)("Done"), DTTranInt(I)("Failed"), sMsg, sUTFlag)

                        If sMsg.Length > 0 Then
                            ' Each piece still has any leftover CR or LF removed and empty pieces
                            ' are skipped, so blank lines in the service message never reach the
                            ' list.
                            Dim listArray As String() = sMsg.Split(vbCrLf)
                            Dim j As Integer = 0
                            While j < listArray.Length
                                Dim UploadText As String = listArray(j).Replace(vbCr, "").Replace(vbLf, "")
                                If UploadText.Length > 0 Then
                                    ListExtUpload.Items.Add(Trim(UploadText))
                                    ' Selecting the newest item keeps the list scrolled to the
                                    ' latest message.
                                    ListExtUpload.SelectedIndex = ListExtUpload.Items.Count - 1
                                End If
                                j = j + 1
                            End While
                        End If
                    End If

                    ' For example, rows ending with Pending 3 and Failed 0, and with Pending 0 and
                    ' Failed 1, give 3 + 1 = 4, which is above zero, so the warning version of the
                    ' completion message is shown.
                    nCntPending = nCntPending + CInt(DTTranInt(I)("Pending"))
                    nCntFailed = nCntFailed + CInt(DTTranInt(I)("Failed"))
                Next


                SplashScreenManager.CloseForm(False)
                If (nCntPending + nCntFailed) > 0 Then
                    XtraMessageBox.Show(MYLanguage.Str_TranProcessCompletedWithError, MYLanguage.Str_Completed,
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    XtraMessageBox.Show(MYLanguage.Str_TranProcessCompleted, MYLanguage.Str_Completed,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                Dim DTTranExt As DataTable = GridTranExt.DataSource
                Dim bSelect As Boolean = False
                Dim bFileExist As Boolean = False
                Dim invalidManagers As New List(Of String)

                ' This first pass only classifies the selection. A selected row counts as ready
                ' only when FileExist equals "Yes", ignoring case; any other value is recorded as
                ' "name [value]" for the warning below.
                For Each dRow In DTTranExt.Rows
                    If Not IsDBNull(dRow("Select")) AndAlso CBool(dRow("Select")) Then
                        bSelect = True

                        If String.Compare(dRow("FileExist"), "Yes", True) = 0 Then
                            bFileExist = True
                        Else
                            invalidManagers.Add($"{CStr(dRow("ManagerName"))} [{CStr(dRow("FileExist"))}]") ' add manager name to the list
                        End If
                    End If
                Next

                ' When at least one selected row is ready, those rows are processed and the
                ' non-ready managers collected above are not reported.
                If bFileExist = True Then 'at least one file exist
                    Dim bProcess As Boolean = False
                    For Each dRow In DTTranExt.Rows
                        If Not IsDBNull(dRow("Select")) AndAlso CBool(dRow("Select")) Then
                            If String.Compare(dRow("FileExist"), "Yes", True) = 0 Then
                                ' A category is queued only while its Done count is 0, so a
                                ' category already completed in an earlier run is not sent again.
                                ' All rows in the shared table whose MngCode equals the manager
                                ' code get Select set.
                                If dRow("BondDone") = 0 Then
                                    For Each drInt In DTBnd.Rows
                                        If drInt("MngCode") = dRow("qManagerCode") Then
                                            drInt("Select") = True
                                        End If
                                    Next
                                End If
                                If dRow("CashDone") = 0 Then
                                    For Each drInt In DTCsh.Rows
                                        If drInt("MngCode") = dRow("qManagerCode") Then
                                            drInt("Select") = True
                                        End If
                                    Next
                                End If
                                If dRow("EquityDone") = 0 Then
                                    For Each drInt In DTEqt.Rows
                                        If drInt("MngCode") = dRow("qManagerCode") Then
                                            drInt("Select") = True
                                        End If
                                    Next
                                End If
                                bProcess = True
                            End If
                        End If
                    Next

                    If bProcess = True Then
                        If DTBnd.Rows.Count > 0 Then
                            Dim nCount As Integer = 0
                            ' The whole table is passed, flagged and unflagged rows alike; nCount
                            ' receives the number reported in the upload line. A table with no
                            ' rows is skipped and produces no message.
                            FendarenServices.TransactionService.BatchTranProcess(DTBnd, nCount)
                            ListExtUpload.Items.Add(MYLanguage.Str_External & " - BND : " & nCount & " " & MYLanguage.Str_TransactionsUploaded)
                        End If
                        If DTCsh.Rows.Count > 0 Then
                            Dim nCount As Integer = 0
                            FendarenServices.TransactionService.BatchTranProcess(DTCsh, nCount)
                            ListExtUpload.Items.Add(MYLanguage.Str_External & " - CSH : " & nCount & " " & MYLanguage.Str_TransactionsUploaded)
                        End If
                        If DTEqt.Rows.Count > 0 Then
                            Dim nCount As Integer = 0
                            FendarenServices.TransactionService.BatchTranProcess(DTEqt, nCount)
                            ListExtUpload.Items.Add(MYLanguage.Str_External & " - EQT : " & nCount & " " & MYLanguage.Str_TransactionsUploaded)
                        End If


                        Dim DTExt As DataTable = GridTranExt.DataSource
                        For Each drExt In DTExt.Rows
                            ' This pass repeats the readiness test from the first loop, so it
                            ' touches exactly the rows that were flagged above. For example, a row
                            ' with BondDone 0 and BondTotal 12 ends with BondDone 12.
                            If Not IsDBNull(drExt("Select")) AndAlso CBool(drExt("Select")) AndAlso String.Compare(drExt("FileExist"), "Yes", True) = 0 Then
                                If drExt("BondDone") = 0 Then
                                    drExt("BondDone") = drExt("BondTotal")
                                    For Each drInt In DTBnd.Rows
                                        If drInt("MngCode") = drExt("qManagerCode") Then
                                            ' Clearing Select restores the shared table, so a
                                            ' later run does not resend this manager unless it is
                                            ' flagged again.
                                            drInt("Select") = False
                                        End If
                                    Next
                                End If
                                If drExt("CashDone") = 0 Then
                                    drExt("CashDone") = drExt("CashTotal")
                                    For Each drInt In DTCsh.Rows
                                        If drInt("MngCode") = drExt("qManagerCode") Then
                                            drInt("Select") = False
                                        End If
                                    Next
                                End If
                                If drExt("EquityDone") = 0 Then
                                    drExt("EquityDone") = drExt("EquityTotal")
                                    For Each drInt In DTEqt.Rows
                                        If drInt("MngCode") = drExt("qManagerCode") Then
                                            drInt("Select") = False
                                        End If
                                    Next
                                End If
                            End If
                        Next
                        ' The Done columns were changed directly in the bound table, so the grid
                        ' is refreshed to show them.
                        GridTranExt.RefreshDataSource()


                        XtraMessageBox.Show(MYLanguage.Str_UploadProcessCompleted, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show(MYLanguage.Str_NoItemSelected & vbNewLine & MYLanguage.Str_SelectItemToRun, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ElseIf bSelect = True Then ' file does not exist; also list the managers
                    ' Each entry keeps the FileExist value beside the manager name, so the warning
                    ' shows why each one was rejected.
                    Dim invalidManagersList As String = String.Join(", " & vbNewLine, invalidManagers.ToArray())
                    XtraMessageBox.Show("Selected items cannot be processed because their files are missing or not ready." & vbNewLine & vbNewLine &
                "Affected managers:" & vbNewLine & invalidManagersList & vbNewLine & vbNewLine &
                "Please ensure the FileExist column shows 'Yes' (file present and valid) before processing.",
                MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    ' Reached when no row has Select set to True; a null Select counts as not
                    ' selected.
                    XtraMessageBox.Show(MYLanguage.Str_NoItemSelected & vbNewLine & MYLanguage.Str_SelectItemToRun, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            ' The splash may still be open if the failure happened inside the internal loop, so it
            ' is closed before any message box appears.
            SplashScreenManager.CloseForm(False)
            ' Messages containing this text are shown directly to the user and end the run,
            ' without going through the policy.
            If ex.Message.Contains("is a invalid") Then
                XtraMessageBox.Show(ex.Message, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
