' Imports unit pricing input rows from an Excel workbook into the form's grid, and refills grids
' when either value date changes. The import makes two passes over the "UnitPricingInput" sheet.
' The first checks every fund code in column B. Only if no row fails does the second pass hand
' each row to SaveData, which fills UIDTGrid and collects row errors for CheckPrice. A wait form,
' driven by ShowWaitForm and SetWaitFormText, covers both passes.
Imports Professional.ExceptionManagement
Imports FendarenServiceRef.FendarenServices
Imports Microsoft.Office.Interop
Imports DevExpress.XtraSplashScreen

Partial Public Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        Dim oXL As Excel.Application
        Dim oWb As Excel.Workbook
        Dim oSheet As Excel.Worksheet
        Dim sData As String = ""
        Dim sRowError As String = ""

        ' Excel starts before the file dialog, so every path below, including cancel and failure,
        ' must quit it.
        oXL = New Excel.Application

        Try
            Me.MemoEdit1.Text = ""

            ' A new table for each import keeps rows from an earlier import out of the grid;
            ' SaveData fills it and it is bound once all rows are saved.
            UIDTGrid = New FendarenServiceRef.RS_UnitPricing.DsProGenUp.BoAAAUPricingInputTrnDataTable

            Dim LastRow As Integer

            Dim sFileName As String

            Dim oDialog As OpenFileDialog = New OpenFileDialog()

            oDialog.Title = MYLanguage.Hdr_OpenFileDialog
            oDialog.InitialDirectory = "C:\"
            If oDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                ShowWaitForm(True)
                SetWaitFormText(MYLanguage.Btn_UnitPricingInput, MYLanguage.Str_ValidatingData)

                sFileName = oDialog.FileName

                oWb = oXL.Workbooks.Open(sFileName)
                oSheet = oWb.Worksheets("UnitPricingInput")

                ' The last used row in column B bounds both loops, which start at row 2 to skip
                ' the header.
                LastRow = GetLastRow(oSheet, "B")

                ' Errors are collected for all rows rather than stopping at the first, so the user
                ' gets one message listing every bad row, one line each.
                For i As Integer = 2 To LastRow
                    If IsNothing(oSheet.Range("B" & i).Value) Then
                        sData = sData & IIf(sData = "", "", vbNewLine) & "Row " & i.ToString & ", Column B  - " & " is null value" & " : Invalid Fund Code"
                    Else
                        ' A code is rejected only when it is absent from both the fund table and
                        ' the unit pricing transactions whose UPMethod is 2 and whose RefFundCode
                        ' differs from qFundCode.
                        If UtilityService.CheckRecExist("qFundCode", oSheet.Range("B" & i).Value.ToString, "aaAAAFundSdf", "") = False And UtilityService.CheckRecExist("qFundCode", oSheet.Range("B" & i).Value.ToString, "BoAAAUPricingTrn", " AND UPMethod = 2 AND RefFundCode <> qFundCode") = False Then 'View use RefFundCode instead of UPFundCode
                            sData = sData & IIf(sData = "", "", vbNewLine) & "Row " & i.ToString & ", Column B - " & oSheet.Range("B" & i).Value.ToString & " : " & MYLanguage.Str_InvalidFndCode
                        ElseIf CInt(UtilityService.GetDesc("UPMultiClassType", "aaAAAFundSdf", "qFundCode", oSheet.Range("B" & i).Value.ToString, "")) = 4 Or CInt(UtilityService.GetDesc("UPMultiClassType", "aaAAAFundSdf", "qFundCode", oSheet.Range("B" & i).Value.ToString, "")) = 3 Then
                            ' Reached only for codes that exist; a multi class type of 3 or 4 from
                            ' the fund table is reported with the base fund message.
                            sData = sData & IIf(sData = "", "", vbNewLine) & "Row " & i.ToString & ", Column B - " & oSheet.Range("B" & i).Value.ToString & " : " & MYLanguage.Str_FundIsBaseFund
                        End If
                    End If
                Next

                ' Any validation error ends the import before SaveData runs, so nothing from the
                ' file is saved; the workbook is closed without saving changes.
                If sData <> "" Then
                    ShowWaitForm(False)
                    MessageBox.Show(sData, MYLanguage.Hdr_ValidateFundCode, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CType(oWb, Excel._Workbook).Close(False)
                    oXL.Quit()
                    releaseObject(oXL)
                    releaseObject(oWb)
                    releaseObject(oSheet)
                    Exit Sub
                End If

                SetWaitFormText(MYLanguage.Btn_UnitPricingInput, MYLanguage.Str_UploadUPInput)
                For i As Integer = 2 To LastRow
                    ' The same error string goes to every call, so row errors from all rows build
                    ' up and reach CheckPrice together.
                    SaveData(oSheet, i, sRowError)
                Next
                ShowWaitForm(False)
                MsgBox(MYLanguage.Stc_RecordsUpdated, MsgBoxStyle.OkOnly, MYLanguage.Stt_Done)

                CType(oWb, Excel._Workbook).Close(False)
                oXL.Quit()
                releaseObject(oXL)
                releaseObject(oWb)
                releaseObject(oSheet)

                GridUPInput.DataSource = UIDTGrid
                BandedGridViewUPInput.BestFitColumns()


            Else
                ' Excel was started before the dialog, so it is quit here when the dialog was
                ' cancelled; an import has already quit and released it above.
                oXL.Quit()
            End If
            ' Also runs after a cancelled dialog, when the error string is still empty.
            CheckPrice(sRowError)

        Catch ex As Exception

            ' The workbook may not be open yet if the failure came earlier, hence the check; Excel
            ' is released and the wait form closed before the exception is rethrown.
            If oWb IsNot Nothing Then CType(oWb, Excel._Workbook).Close(False)
            oXL.Quit()
            releaseObject(oXL)
            releaseObject(oWb)
            releaseObject(oSheet)
            ShowWaitForm(False)

            Throw ex

        End Try
    End Sub

    Private Sub DateEditValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles DateEditValueDate.EditValueChanged
        Try
            ' An empty editor is ignored, so clearing the date leaves the grid as it was.
            If Me.DateEditValueDate.EditValue IsNot Nothing Then
                FillGrid(DateEditValueDate.DateTime)
            End If
        Catch ex As Exception
            ' Rethrown only when the policy asks for it; otherwise the error is dropped after
            ' handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpSWValDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpSWValDate.EditValueChanged
        Try
            If Me.dtpSWValDate.EditValue IsNot Nothing Then
                FillGridSW(CDate(dtpSWValDate.EditValue))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                SplashScreenManager.CloseForm(False)
                ' Any open wait form is closed first, so a second call with True replaces it
                ' rather than stacking another.
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended, so the default empty description shows just
            ' that text.
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
