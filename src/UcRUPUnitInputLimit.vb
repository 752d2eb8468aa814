' Shows, edits, deletes, exports and bulk-imports the rows of BoAAAUPricingInputTrnLimit for one
' value date, with the matching BoAAAUPricingTrn NAV shown beside them. FillGrid is the one reload
' path, and each action that changes data ends by calling it with a date. The import reads an
' Excel sheet in two passes: first it checks the fund code in column B of every row and collects
' the errors, and only if none were found does it save each row through SaveData. So one bad row
' blocks the whole file. ShowWaitForm(True) must run before SetWaitFormText, because the text is
' written to the open wait form.
Imports System.Data.SqlClient
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.IO
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Public Class UcRUPUnitInputLimit

    ''' <summary>
    ''' Captions are set before the date is defaulted from the business date service. No data is
    ''' loaded here, so the grid stays empty until Search, Refresh, an entry or an import.
    ''' </summary>
    Private Sub Init(sender As Object, e As EventArgs) Handles Me.Load

        ApplyUIText()
        dtValueDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    End Sub

    ''' <summary>
    ''' Opens the shared entry form in "Limit" mode with an empty fund code, which starts a new
    ''' record. The grid is reloaded after the modal dialog closes whether or not anything was
    ''' saved.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles BtnInput.Click

        Try

            Dim frm As New FormUnitPricingUnitInputRec
            frm.Init(dtValueDate.DateTime, "", "Limit", Nothing)
            frm.ShowDialog()

            FillGrid(dtValueDate.DateTime)
        Catch ex As Exception
            ' The policy's result decides the outcome: True rethrows to the caller, False swallows
            ' the error after the policy has handled it. The same pattern is used throughout the
            ' class.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Only the date part of v_dtValDate is used. It is written as eight digits (year, month, day)
    ''' with the invariant culture, so the user's regional settings do not change the query.
    ''' </summary>
    Sub FillGrid(v_dtValDate As Date)
        '    'get data
        Try
            Dim dt As New DataTable
            Dim ds As New DataSet
            Dim sSQL As String


            ' The inner query takes the pricing NAV minus the four dollar amounts of the limit
            ' row. The left join makes a missing pricing row give NAV 0. Each percentage is a
            ' dollar amount divided by that adjusted NAV, times 100, and is 0 when the NAV is 0.
            ' Example: NAV 1,000,000, DollarCreated 50,000, DollarRedeem 20,000, others 0 gives an
            ' adjusted NAV of 930,000, and PercDollarCreated = 50,000 / 930,000 * 100 ≈ 5.376.
            sSQL = "select t.qValDate,t.qFundCode,t.NAV,t.UnitsCreated,t.UnitsBonus" &
                   ",t.UnitsRedeem,t.UnitsReinvest,t.DollarCreated,DollarRedeem," +
                   "DollarReinvest,DollarBonus,PercDollarCreated=isnull(iif(nav=0,0,(DollarCreated/nav)*100),0),PercDollarRedeem=isnull(iif(nav=0,0,(DollarRedeem/nav)*100),0),PercDollarReinvest=isnull(iif(nav=0,0,(DollarReinvest/nav)*100),0),PercDollarBonus=isnull(iif(nav=0,0,(DollarBonus/nav)*100),0)," +
                   "t.EqualCreditUnit,t.ContRedeemUnit,t.EqualCreditAmt,t.ContRedeemAmt " +
                   "From (" +
                   "select Limit.qValDate,Limit.qFundCode,NAV=iif(isnull(nav,0)=0,0,Nav-isnull(limit.DollarCreated,0)-isnull(limit.DollarBonus,0)-isnull(limit.DollarRedeem,0)-isnull(limit.DollarReinvest,0))," +
                   "DollarCreated=isnull(limit.DollarCreated,0),DollarRedeem=isnull(limit.DollarRedeem,0),DollarReinvest=isnull(limit.DollarReinvest,0),DollarBonus=isnull(limit.DollarBonus,0)," +
                   "UnitsCreated=isnull(limit.UnitsCreated,0),UnitsReInvest=isnull(limit.UnitsReInvest,0),UnitsRedeem=isnull(limit.UnitsRedeem,0),UnitsBonus=isnull(limit.UnitsBonus,0),EqualCreditUnit=isnull(Limit.EqualCreditUnit,0),ContRedeemUnit=isnull(Limit.ContRedeemUnit,0),EqualCreditAmt=ISNULL(Limit.EqualCreditAmt,0),ContRedeemAmt=isnull(Limit.ContRedeemAmt,0)" +
                   " from BoAAAUPricingInputTrnLimit Limit left outer join BoAAAUPricingTrn A on a.qFundCode=limit.qFundCode and a.qValDate=limit.qValDate" +
                   " where Limit.qValDate='" & v_dtValDate.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "')T"

            ' Takes the table named "Table" from the returned data set and binds it directly as
            ' the grid source.
            dt = FendarenServices.CommonService.RunQuery(sSQL).Tables("Table")

            GridUPInput.DataSource = dt
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Excel is started before the file dialog. If the user cancels, the only cleanup is the Quit
    ''' call after the If block.
    ''' </summary>
    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        Dim objApp As Excel.Application = New Excel.Application
        Dim objBooks As Excel.Workbook
        Dim objSheet As Excel.Worksheet
        Dim sErrMsg As String = ""
        Try
            Dim sFileName As String
            Dim iLastRow As Integer

            Dim ofdFile As OpenFileDialog = New OpenFileDialog()
            ofdFile.Title = MYLanguage.Hdr_OpenFileDialog
            ofdFile.InitialDirectory = "C:\"
            If ofdFile.ShowDialog() = DialogResult.OK Then
                ShowWaitForm(True)
                SetWaitFormText(MYLanguage.Str_UPInputLimit, MYLanguage.Str_ValidatingData)
                sFileName = ofdFile.FileName
                objBooks = objApp.Workbooks.Open(sFileName)
                ' The workbook must contain a sheet named "UnitPricingInput". Row 1 is treated as
                ' a header, so both loops start at row 2.
                objSheet = objBooks.Worksheets("UnitPricingInput")

                iLastRow = GetLastRow(objSheet, "B")
                For rowCnt = 2 To iLastRow
                    ' The three checks are chained with ElseIf, so each row adds at most one
                    ' message. The IIf keeps the first message from starting with a newline.
                    If IsNothing(objSheet("B" & rowCnt.ToString).Value) Then
                        sErrMsg = sErrMsg & IIf(sErrMsg = "", "", vbNewLine) & "Row " & rowCnt.ToString & ", Column B  - " & " is null value" & " : Invalid Fund Code"

                    ElseIf Not FendarenServices.UtilityService.CheckRecExist("qFundCode", objSheet("B" & rowCnt.ToString).Value.ToString, "aaAAAFundSdf", "") And Not FendarenServices.UtilityService.CheckRecExist("qFundCode", objSheet("B" & rowCnt.ToString).Value.ToString, "BoAAAUPricingTrn", " AND UPMethod = 2 AND RefFundCode <> qFundCode") Then
                        sErrMsg = sErrMsg & IIf(sErrMsg = "", "", vbNewLine) & "Row " & rowCnt.ToString & ", Column B - " & objSheet("B" & rowCnt.ToString).Value.ToString & " : " & MYLanguage.Str_InvalidFndCode
                    ElseIf CInt(FendarenServices.UtilityService.GetDesc("UPMultiClassType", "aaAAAFundSdf", "qFundCode", objSheet("B" & rowCnt.ToString).Value.ToString, "")) = 4 Or CInt(FendarenServices.UtilityService.GetDesc("UPMultiClassType", "aaAAAFundSdf", "qFundCode", objSheet("B" & rowCnt.ToString).Value.ToString, "")) = 3 Then
                        sErrMsg = sErrMsg & IIf(sErrMsg = "", "", vbNewLine) & "Row " & rowCnt.ToString & ", Column B - " & objSheet("B" & rowCnt.ToString).Value.ToString & " : " & MYLanguage.Str_FundIsBaseFund
                    End If

                Next
                ' Any collected message stops the import before a single row is saved. Excel is
                ' closed without saving the workbook.
                If sErrMsg <> "" Then
                    ShowWaitForm(False)
                    MessageBox.Show(sErrMsg, MYLanguage.Hdr_ValidateFundCode, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    objBooks.Close(SaveChanges:=False)
                    objApp.Quit()
                    releaseObject(objApp)
                    releaseObject(objBooks)
                    releaseObject(objSheet)
                    Exit Sub
                Else
                    SetWaitFormText(MYLanguage.Str_UPInputLimit, MYLanguage.Str_UploadUPInputLimit)

                    ' Each row is sent to the service in its own call. Rows saved before a failing
                    ' row stay saved. Whether the loop goes on after a failure depends on what the
                    ' exception policy returns inside SaveData.
                    For rowCnt = 2 To iLastRow
                        SaveData(objSheet, rowCnt)
                    Next

                    ShowWaitForm(False)

                    MsgBox(MYLanguage.Stc_RecordsUpdated, MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly, MYLanguage.Stt_Done)
                    objBooks.Close(SaveChanges:=False)
                    objApp.Quit()

                    releaseObject(objApp)
                    releaseObject(objBooks)
                    releaseObject(objSheet)
                    ' Reloads for the date in the picker, not the dates in column A. Imported rows
                    ' with another date appear only after that date is chosen.
                    FillGrid(dtValueDate.DateTime)
                    Exit Sub
                End If

            End If
            objApp.Quit()
        Catch ex As Exception
            ' objBooks can still be Nothing if the failure came before the workbook opened.
            ' releaseObject swallows the error from releasing Nothing.
            If objBooks IsNot Nothing Then objBooks.Close(SaveChanges:=False)
            objApp.Quit()
            releaseObject(objApp)
            releaseObject(objBooks)
            releaseObject(objSheet)
            ShowWaitForm(False)
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' COUNTA gives n, the number of non-empty cells in the column. The loop then walks down from
    ''' row 1 and counts down once for each non-empty cell, stopping at the n-th one. The result is
    ''' the last filled row even when there are gaps. Example: B1, B2 and B4 filled gives n = 3, so
    ''' the loop returns 4. An empty column returns 0, and the import loops then run no iterations.
    ''' </summary>
    Function GetLastRow(ByVal v_ObjSheet As Object, ByVal v_sCol As String) As Integer
        Dim i As Integer
        Dim iRow As Integer
        i = v_ObjSheet.Application.workSheetFunction.countA(v_ObjSheet.range(v_sCol & ":" & v_sCol))
        iRow = 0
        While i > 0
            iRow = iRow + 1

            If v_ObjSheet.Range(v_sCol & iRow).value IsNot Nothing Then
                If Len(v_ObjSheet.Range(v_sCol & iRow).value.ToString) > 0 Then
                    i = i - 1
                End If
            End If
        End While
        Return iRow
    End Function

    ''' <summary>
    ''' Builds a fresh one-row typed table for each sheet row. Columns A to K are assigned as they
    ''' stand. Columns L to R are optional and fall back to False, a fixed settle date or 0 when
    ''' empty.
    ''' </summary>
    Private Sub SaveData(ByVal workSht As Microsoft.Office.Interop.Excel.Worksheet, ByVal rowCnt As Integer)
        Try
            Dim dtUPTrnLimit As New RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnLimitDataTable
            Dim drUPTrnLimit As RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnLimitRow = dtUPTrnLimit.NewRow

            drUPTrnLimit.qValDate = workSht.Cells(rowCnt, "A").value
            drUPTrnLimit.qFundCode = workSht.Cells(rowCnt, "B").value
            drUPTrnLimit.UnitsCreated = workSht.Cells(rowCnt, "C").value
            drUPTrnLimit.UnitsReinvest = workSht.Cells(rowCnt, "D").value
            drUPTrnLimit.UnitsRedeem = workSht.Cells(rowCnt, "E").value
            drUPTrnLimit.UnitsBonus = workSht.Cells(rowCnt, "F").value
            drUPTrnLimit.DollarCreated = workSht.Cells(rowCnt, "G").value
            drUPTrnLimit.DollarReinvest = workSht.Cells(rowCnt, "H").value
            drUPTrnLimit.DollarRedeem = workSht.Cells(rowCnt, "I").value
            drUPTrnLimit.DollarBonus = workSht.Cells(rowCnt, "J").value
            drUPTrnLimit.FlagUnitBonus = workSht.Cells(rowCnt, "K").value

            If workSht.Cells(rowCnt, "L").value Is Nothing Then
                drUPTrnLimit.FlagUnitOnly = False
            Else
                drUPTrnLimit.FlagUnitOnly = workSht.Cells(rowCnt, "L").value
            End If

            If workSht.Cells(rowCnt, "M").value Is Nothing Then
                drUPTrnLimit.FlagRedeemUnitOnly = False
            Else
                drUPTrnLimit.FlagRedeemUnitOnly = workSht.Cells(rowCnt, "M").value
            End If


            If workSht.Cells(rowCnt, "N").value Is Nothing Then
                drUPTrnLimit.SettleDate = "1-1-3000"
            Else
                drUPTrnLimit.SettleDate = workSht.Cells(rowCnt, "N").value
            End If

            If workSht.Cells(rowCnt, "O").value Is Nothing Then
                drUPTrnLimit.EqualCreditAmt = 0.0
            Else
                drUPTrnLimit.EqualCreditAmt = workSht.Cells(rowCnt, "O").value
            End If

            If workSht.Cells(rowCnt, "P").value Is Nothing Then
                drUPTrnLimit.EqualCreditUnit = 0.0
            Else
                drUPTrnLimit.EqualCreditUnit = workSht.Cells(rowCnt, "P").value
            End If

            If workSht.Cells(rowCnt, "Q").value Is Nothing Then
                drUPTrnLimit.ContRedeemAmt = 0.0
            Else
                drUPTrnLimit.ContRedeemAmt = workSht.Cells(rowCnt, "Q").value
            End If

            If workSht.Cells(rowCnt, "R").value Is Nothing Then
                drUPTrnLimit.ContRedeemUnit = 0.0
            Else
                drUPTrnLimit.ContRedeemUnit = workSht.Cells(rowCnt, "R").value
            End If

            ' Stamps every row with the service's system time and the signed-in user's ID, not
            ' with values from the sheet.
            drUPTrnLimit.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
            drUPTrnLimit.KeyInBy = SecurityManager.CurrentUser.U_ID

            dtUPTrnLimit.AddBoAAAUPricingInputTrnLimitRow(drUPTrnLimit)
            ' The row was added through the typed table, so it reaches the service in the Added
            ' row state.
            FendarenServices.UnitPricingService.UpdateUnitPricingInputTrnLimit(dtUPTrnLimit)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' obj is passed ByVal, so setting it to Nothing clears only the local copy, not the caller's
    ''' variable. A failed release, for example on Nothing, is ignored. A full garbage collection
    ''' runs on every call, so each cleanup block triggers three of them.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        FillGrid(dtValueDate.DateTime)
    End Sub

    ''' <summary>
    ''' The fund code and value date come from the focused grid row. The reload after the dialog
    ''' uses that row's date rather than the picker's.
    ''' </summary>
    Private Sub LoadRec()
        Try
            Dim sSelFnCode As String = CType(BandedGridViewUPInput.GetFocusedRowCellValue("qFundCode"), String)
            Dim dtValDate As Date = CType(BandedGridViewUPInput.GetFocusedRowCellValue("qValDate"), Date)
            Dim frm As New FormUnitPricingUnitInputRec
            frm.Init(dtValDate, sSelFnCode, "Limit", Nothing)
            frm.ShowDialog()
            FillGrid(dtValDate.Date)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Called first on Load, so every caption and super tip comes from MYLanguage before any data
    ''' is shown.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            LblValueDate.Text = .Lbl_ValueDate
            gvColFundCode.Caption = .Col_FundCode
            gvColUnitsCreated.Caption = .Col_UnitsCreated
            gvColUnitsReinvest.Caption = .Col_UnitsReinvest
            gvColUnitsRedeem.Caption = .Col_UnitsRedeem
            gvColUnitsBonus.Caption = .Col_UnitsBonus
            gvColDollarCreated.Caption = .Col_DollarCreated
            gvColDollarReinvest.Caption = .Col_DollarReinvest
            gvColDollarRedeem.Caption = .Col_DollarRedeem
            gvColDollarBonus.Caption = .Col_DollarBonus
            gvColKeyInDate.Caption = .Col_KeyInDate
            gvColKeyInBy.Caption = .Col_KeyInBy
            gvNAV.Caption = .Col_NAV
            gvColValueDate.Caption = .Col_ValueDate

            gvPercDollarBonus.Caption = .Col_PercDollarBonus
            gvPercDollarCreated.Caption = .Col_PercDollarCreated
            gvPercDollarRedeem.Caption = .Col_PercDollarRedeem
            gvPercDollarReinvest.Caption = .Col_PercDollarReinvest

            gvColEqualCreditAmt.Caption = .col_EqualCreditAmt
            gvColEqualCreditUnit.Caption = .col_EqualCreditUnit
            gvColContRedeemAmt.Caption = .col_ContRedeemAmt
            gvColContRedeemUnit.Caption = .col_ContRedeemUnit

            BtnImport.Text = .Btn_Import
            BtnSearch.Text = .Btn_Search
            BtnInput.Text = .Btn_Input

            GroupControl2.Text = .Hdr_UnitPricingTrnLimit

            GridBand2.Caption = .Hdr_UnitPricingUnitInputTransLimitList
            dtValueDate.SuperTip = ModClientUtility.GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            BtnImport.SuperTip = ModClientUtility.GetSuperTips(.Stt_Import, .Stc_ImportUnitPricing)
            BtnInput.SuperTip = ModClientUtility.GetSuperTips(.Stt_Input, .Stc_InputUnitPricing)
            BtnSearch.SuperTip = ModClientUtility.GetSuperTips(.Stt_Search, .Stc_SearchUnitPricing)
        End With
    End Sub

    Private Sub ToolStripButtonRefresh_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRefresh.Click
        Try
            FillGrid(dtValueDate.DateTime)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub ToolStripButtonEdit_Click(sender As Object, e As EventArgs) Handles ToolStripButtonEdit.Click
        Try
            LoadRec()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub GridUPInput_DoubleClick(sender As Object, e As EventArgs) Handles GridUPInput.DoubleClick
        Try

            LoadRec()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' The filter offers only .xls. A cancelled dialog leaves FileName empty, so the check on
    ''' FileName, not the dialog result, is what skips the export.
    ''' </summary>
    Private Sub ToolStripButtonExcel_Click(sender As Object, e As EventArgs) Handles ToolStripButtonExcel.Click
        Try
            Dim sfdFile As New SaveFileDialog
            sfdFile.Filter = "Excel file|*.xls"
            sfdFile.ShowDialog()
            If sfdFile.FileName <> "" Then
                GridUPInput.ExportToXls(sfdFile.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' An empty fund code, as when no row is focused, skips the whole delete without a prompt.
    ''' </summary>
    Private Sub ToolStripButtonDelete_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDelete.Click
        Try
            Dim sFundCode As String = ""
            sFundCode = CType(BandedGridViewUPInput.GetFocusedRowCellValue("qFundCode"), String)

            If sFundCode <> "" Then
                If MessageBox.Show(MYLanguage.Stc_AreYouSureToDelete, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim dtValDate As Date = CType(BandedGridViewUPInput.GetFocusedRowCellValue("qValDate"), Date)

                    Dim dtUPSetup As New RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnLimitDataTable
                    ' Reloads the stored record by date and fund and marks only its first row
                    ' deleted. If nothing was found, the table is sent back unchanged and the
                    ' deleted message is still shown.
                    dtUPSetup = FendarenServices.UnitPricingService.GetUnitPricingInputTrnLimitByFundByDate(dtValDate, sFundCode)

                    If dtUPSetup.Rows.Count > 0 Then
                        dtUPSetup.Rows(0).Delete()
                    End If
                    FendarenServices.UnitPricingService.UpdateBoAAAUPricingInputTrnLimit(dtUPSetup)

                    MessageBox.Show(MYLanguage.Stc_TransactionDeleted, MYLanguage.Stt_Deleted, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FillGrid(dtValDate)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any open wait form is closed first. With False, CloseForm does not throw when none is open,
    ''' so calling ShowWaitForm(True) twice does not stack forms, and ShowWaitForm(False) is
    ''' harmless when nothing is showing. The two True arguments to ShowForm turn on fading in and
    ''' out.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes to SplashScreenManager.Default, which is the form opened by ShowWaitForm(True). The
    ''' text " Please wait..." is always added after the description, so an empty description shows
    ''' only that text.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
