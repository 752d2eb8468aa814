' Lets a user review and correct transactions that failed import, start the three import runs, and
' save the corrected rows through the transaction service. LoadGridException is the one refresh
' point: load, the checkbox, each import and the save all call it, and it rebinds GridException to
' a new table held in DT. Grid edits go into that table. The cell handler marks edited rows and
' sets amount signs as the user types, and the save handler reapplies the signs to every row,
' validates, then updates. Every handler passes exceptions to the presentation policy and rethrows
' only when the policy says so.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef.RS_Transaction.DsProGenFo
Imports DevExpress.Utils.Menu

Public Class UcXenos

    ''' <summary>
    ''' Table bound to GridException. LoadGridException replaces it on each refresh, and
    ''' BtnSaveFixes reads it back from the grid, so between refreshes it carries the user's edits.
    ''' </summary>
    Private DT As FoAAATransactionTrnDataTable

    Private Sub LoadGridException()
        Try
            ' A count above zero shows the button with the count in its text, so 3 gives "3 -
            ' Import Exception(s)". A count of zero or less hides the button.
            Dim iImportExceptionCount As Integer = FendarenServiceRef.FendarenServices.TransactionService.GetXenosSchedulerExceptionCount

            If iImportExceptionCount > 0 Then
                BtnImportException.Text = iImportExceptionCount & " - Import Exception(s)"
                BtnImportException.Visible = True
            Else
                BtnImportException.Visible = False
            End If

            ' CHECKING TO INCLUDE "C"
            If ChkIncludeC.CheckState = CheckState.Checked Then
                DT = Nothing
                DT = FendarenServiceRef.FendarenServices.TransactionService.GetFoAAATransactionTrnByUploadFlagEXC()
                ' DataSource is cleared first so the grid lets go of the previous table before the
                ' new one is bound. BestFitColumns then sizes the columns to the new rows.
                GridException.DataSource = Nothing
                GridException.DataSource = DT
                GridViewException.BestFitColumns()
            Else
                DT = Nothing
                ' The unchecked state, which load sets, binds the result of the error query
                ' instead.
                DT = FendarenServiceRef.FendarenServices.TransactionService.GetFoAAATransactionTrn_Error()
                GridException.DataSource = Nothing
                GridException.DataSource = DT
                GridViewException.BestFitColumns()
            End If
        Catch ex As Exception
            ' HandleException decides whether to rethrow. When it returns False the error is
            ' absorbed, and the grid keeps whatever state the failure left.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub UcXenos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Unchecked before the first load, so the first grid shows the error query result.
            ChkIncludeC.CheckState = CheckState.Unchecked
            LoadGridException()

            ' Each combo is filled according to its control name through LoadCMB.
            LoadCMB(CmbAssetAccType)
            LoadCMB(CmbTrnCode)
            LoadCMB(CmbProductType)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            ' Name is read late-bound from Object, so a control whose name matches none of these
            ' cases is left unchanged. v_sKey is passed through as given, and is Nothing when
            ' omitted.
            Select Case v_ObjCmb.Name
                Case "CmbAssetAccType"
                    ModClientUtility.QuickCMBLoad("ASSETACCCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbTrnCode"
                    ModClientUtility.QuickCMBLoad("TRANCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CmbProductType"
                    ModClientUtility.QuickCMBLoad("PRODUCTTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkIncludeC_CheckedChanged(sender As Object, e As EventArgs) Handles ChkIncludeC.CheckedChanged
        Try
            ' Each toggle reloads from the server, replacing DT and so dropping unsaved edits in
            ' the bound table.
            LoadGridException()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnImportBatch1_Click(sender As Object, e As EventArgs) Handles BtnImportBatch1.Click
        Try
            ' Any wait form left open is closed before a new one is shown. If the import throws,
            ' the catch closes the wait form.
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            SplashScreenManager.Default.SetWaitFormCaption("Xenos Integration")
            SplashScreenManager.Default.SetWaitFormDescription("Importing Cycle 1 (Local) Batch Files, Please Wait...")

            ' The import runs synchronously in this handler, so the wait form stays up until the
            ' service call returns.
            FendarenServiceRef.FendarenServices.CommonService.ImportXenosCycle1()

            SplashScreenManager.CloseForm(False)
            ' The grid is reloaded after the wait form closes, which updates both the exception
            ' count button and the grid with the rows this import left.
            LoadGridException()
            XtraMessageBox.Show("Import Process Completed", MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnImportStatic_Click(sender As Object, e As EventArgs) Handles BtnImportStatic.Click
        Try
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            SplashScreenManager.Default.SetWaitFormCaption("Xenos Integration")
            SplashScreenManager.Default.SetWaitFormDescription("Importing Static Data Files, Please Wait...")

            ' Same show, import, close, reload and confirm sequence as the cycle 1 import, here
            ' calling the static data import.
            FendarenServiceRef.FendarenServices.CommonService.ImportXenosStatic(False)

            SplashScreenManager.CloseForm(False)
            LoadGridException()
            XtraMessageBox.Show("Import Process Completed", MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnImportBatch2_Click(sender As Object, e As EventArgs) Handles BtnImportBatch2.Click
        Try
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            SplashScreenManager.Default.SetWaitFormCaption("Xenos Integration")
            SplashScreenManager.Default.SetWaitFormDescription("Importing Cycle 2 (Foreign) Batch Files, Please Wait...")

            ' Same sequence again for the cycle 2 import. On failure the catch closes the wait
            ' form before the policy runs.
            FendarenServiceRef.FendarenServices.CommonService.ImportXenosCycle2()

            SplashScreenManager.CloseForm(False)
            LoadGridException()
            XtraMessageBox.Show("Import Process Completed", MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnImportException_Click(sender As Object, e As EventArgs) Handles BtnImportException.Click
        Try
            ' Opened modeless with Show and not disposed here. Closing it does not refresh this
            ' control's grid or count.
            Dim F As New FormXenosImportException
            F.Show()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSaveFixes_Click(sender As Object, e As EventArgs) Handles BtnSaveFixes.Click
        Try
            ' DataSource is the table LoadGridException bound, so DT here holds any cell edits
            ' made since the last refresh.
            DT = GridException.DataSource

            ' This reapplies the same sign rules to every row, not only edited ones, before
            ' validation. The code here is compared trimmed, like the cell handler, so a
            ' padded code still matches its case.
            For i As Integer = 0 To DT.Rows.Count - 1
                Select Case DT(i)("qTrnCode").ToString.Trim
                    Case "SP", "BP", "TP"
                        ' A TP row with UnitFaceValue -100, GrossProceed 250 and NetProceed 240
                        ' becomes 100, -250 and -240.
                        DT(i).UnitFaceValue = System.Math.Abs(DT(i).UnitFaceValue)
                        DT(i).GrossProceed = -System.Math.Abs(DT(i).GrossProceed)
                        DT(i).NetProceed = -System.Math.Abs(DT(i).NetProceed)
                    Case "SS", "BS", "TS"
                        ' An SS row with 100, -250 and -240 becomes -100, 250 and 240. Codes in
                        ' neither list keep their values.
                        DT(i).UnitFaceValue = -System.Math.Abs(DT(i).UnitFaceValue)
                        DT(i).GrossProceed = System.Math.Abs(DT(i).GrossProceed)
                        DT(i).NetProceed = System.Math.Abs(DT(i).NetProceed)
                End Select
            Next

            ' Validation runs on the whole table before the update. If it throws, the update is
            ' skipped and the catch takes over.
            FendarenServiceRef.FendarenServices.TransactionService.ValidateXenosImportData(DT, True)
            FendarenServiceRef.FendarenServices.TransactionService.UpdateFoAAATransactionTrn(DT)
            ' The reload replaces DT with a fresh server result, so the grid shows what is stored
            ' after the save.
            LoadGridException()
            XtraMessageBox.Show("Fixes on Exception Saved. Please Proceed with Batch Processing", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridViewException_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewException.CellValueChanged
        Try
            ' A DBNull value skips every rule, but RefreshData below still runs.
            If Not IsDBNull(e.Value) Then
                Select Case e.Column.Name
                    Case "GvColqTrnCode"
                        ' A transaction code change marks the row with UploadFlag X and then sets
                        ' the signs as BtnSaveFixes does. Codes ending in P get a positive face
                        ' value and negative proceeds, and codes ending in S get the reverse. Each
                        ' amount is read from the row, converted with CDbl, made absolute, then
                        ' multiplied by 1 or -1.
                        GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("UploadFlag"), "X")
                        Select Case e.Value.ToString.Trim
                            Case "SP", "BP", "TP"
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("UnitFaceValue"), System.Math.Abs(CDbl(GridViewException.GetRowCellValue(e.RowHandle, GridViewException.Columns("UnitFaceValue")))) * 1)
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("GrossProceed"), System.Math.Abs(CDbl(GridViewException.GetRowCellValue(e.RowHandle, GridViewException.Columns("GrossProceed")))) * -1)
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("NetProceed"), System.Math.Abs(CDbl(GridViewException.GetRowCellValue(e.RowHandle, GridViewException.Columns("NetProceed")))) * -1)
                            Case "SS", "BS", "TS"
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("UnitFaceValue"), System.Math.Abs(CDbl(GridViewException.GetRowCellValue(e.RowHandle, GridViewException.Columns("UnitFaceValue")))) * -1)
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("GrossProceed"), System.Math.Abs(CDbl(GridViewException.GetRowCellValue(e.RowHandle, GridViewException.Columns("GrossProceed")))) * 1)
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("NetProceed"), System.Math.Abs(CDbl(GridViewException.GetRowCellValue(e.RowHandle, GridViewException.Columns("NetProceed")))) * 1)
                        End Select
                    Case "GvColqProductType"
                        ' A product type change marks the row the same way but leaves the amounts
                        ' alone.
                        GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("UploadFlag"), "X")
                    Case "GvColqAssetAccType"
                        ' Only the asset account types 120, 121, 125 and 160 set the transaction
                        ' code to TP. Other values leave the code as it is, and a value CInt
                        ' cannot convert throws into the catch.
                        Select Case CInt(e.Value)
                            Case 120, 121, 125, 160
                                GridViewException.SetRowCellValue(e.RowHandle, GridViewException.Columns("qTrnCode"), "TP")
                        End Select
                End Select
            End If

            ' Redraws the view after the cell writes above.
            GridViewException.RefreshData()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Shown modally, and Using disposes the form once the dialog closes.
            Using F As New FormCTMMapFundList
                F.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
