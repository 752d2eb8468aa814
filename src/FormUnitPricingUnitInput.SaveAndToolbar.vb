' Imports rows of unit pricing input from an Excel worksheet and sends them to the unit pricing
' service, and handles the toolbar and grid events for two lists: unit pricing input and fund
' switches. Each list has its own handlers for refresh, new, edit, export and delete, and these
' call FillGrid/FillGridSW or LoadRec/LoadRecSW. Before deleting, a handler checks the pricing
' transaction table for a closed period, then deletes through the service and reloads the grid for
' that record's date. Every handler passes exceptions to the "PresentationPolicy" policy and
' rethrows only when the policy returns True.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UnitPricing

Partial Public Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a one-row input table from worksheet row rowCnt (columns A to R) and saves it with
    ''' UpdateUnitPricingInputTrn. r_sMsg is ByRef and is only ever appended to, so a caller looping
    ''' over many rows collects every failure message in one string.
    ''' </summary>
    Private Sub SaveData(ByVal workSht As Microsoft.Office.Interop.Excel.Worksheet, ByVal rowCnt As Integer, ByRef r_sMsg As String)
        Try
            Dim sMsg As String

            Dim BoIDT As New DsProGenUp.BoAAAUPricingInputTrnDataTable
            Dim boIDRow As DsProGenUp.BoAAAUPricingInputTrnRow

            ' NewRow gives a row with the table's schema, but the row is not part of BoIDT until
            ' AddBoAAAUPricingInputTrnRow is called below.
            boIDRow = BoIDT.NewRow

            'REF
            boIDRow.qValDate = workSht.Cells(rowCnt, "A").value
            ' Columns A to K are copied as they are, with late-bound conversion to the row's
            ' column types and no Nothing check, unlike columns L to R below.
            boIDRow.qFundCode = workSht.Cells(rowCnt, "B").value
            boIDRow.UnitsCreated = workSht.Cells(rowCnt, "C").value
            boIDRow.UnitsReInvest = workSht.Cells(rowCnt, "D").value
            boIDRow.UnitsRedeem = workSht.Cells(rowCnt, "E").value
            boIDRow.UnitsBonus = workSht.Cells(rowCnt, "F").value

            boIDRow.DollarCreated = workSht.Cells(rowCnt, "G").value
            boIDRow.DollarReinvest = workSht.Cells(rowCnt, "H").value
            boIDRow.DollarRedeem = workSht.Cells(rowCnt, "I").value
            boIDRow.DollarBonus = workSht.Cells(rowCnt, "J").value
            boIDRow.FlagUnitBonus = workSht.Cells(rowCnt, "K").value 'CheckIdentify

            ' Columns L to R are optional. An empty cell leaves the flag False, the amount or unit
            ' 0, or SettleDate at the fixed literal date.
            If workSht.Cells(rowCnt, "L").value Is Nothing Then
                boIDRow.FlagUnitOnly = False
            Else
                boIDRow.FlagUnitOnly = workSht.Cells(rowCnt, "L").value
            End If
            If workSht.Cells(rowCnt, "M").value Is Nothing Then
                boIDRow.FlagRedeemUnitOnly = False
            Else
                boIDRow.FlagRedeemUnitOnly = workSht.Cells(rowCnt, "M").value '1.0h
            End If

            If workSht.Cells(rowCnt, "N").value Is Nothing Then
                boIDRow.SettleDate = "1-1-3000"
            Else
                boIDRow.SettleDate = workSht.Cells(rowCnt, "N").value '1.0h Settle Date
            End If

            If workSht.Cells(rowCnt, "O").value Is Nothing Then
                boIDRow.EqualCreditAmt = 0
            Else
                boIDRow.EqualCreditAmt = workSht.Cells(rowCnt, "O").value '1.0I Equal Credit Amt
            End If
            If workSht.Cells(rowCnt, "P").value Is Nothing Then
                boIDRow.EqualCreditUnit = 0
            Else
                boIDRow.EqualCreditUnit = workSht.Cells(rowCnt, "P").value '1.0I Equal Credit Unit
            End If
            If workSht.Cells(rowCnt, "Q").value Is Nothing Then
                boIDRow.ContRedeemAmt = 0
            Else
                boIDRow.ContRedeemAmt = workSht.Cells(rowCnt, "Q").value '1.0j ContRedeemAmt
            End If
            If workSht.Cells(rowCnt, "R").value Is Nothing Then
                boIDRow.ContRedeemUnit = 0
            Else
                boIDRow.ContRedeemUnit = workSht.Cells(rowCnt, "R").value '1.0j Cont Redeem in Unit
            End If

            'End Change

            'AUDIT TRAIL
            boIDRow.KeyInDate = UtilityService.g_dtSysNow  'CR-20210202-003 change to local time
            ' The audit fields are stamped from the current system time and the logged-in user's
            ' ID, not from the sheet.
            boIDRow.KeyInBy = SecurityManager.CurrentUser.U_ID

            BoIDT.AddBoAAAUPricingInputTrnRow(boIDRow)

            ' The service answers with a message string, and only its first eight characters
            ' decide success or failure.
            sMsg = UnitPricingService.UpdateUnitPricingInputTrn(BoIDT)

            ' For example, a reply of "[Failed] ..." is added to r_sMsg followed by two line
            ' breaks, so each failure is separated by a blank line.
            If sMsg.Substring(0, 8) = "[Failed]" Then
                r_sMsg &= sMsg & vbCrLf & vbCrLf
            Else
                ' ImportRow copies the saved row into UIDTGrid's table, so the grid gains only
                ' rows the service did not report as failed.
                For i As Integer = 0 To BoIDT.Rows.Count - 1
                    UIDTGrid.ImportRow(BoIDT.Rows(i))
                Next
            End If
        Catch ex As Exception
            ' HandleException decides whether the exception is rethrown or swallowed after
            ' handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonRefresh.Click
        Try
            ' Reloads the input grid for the date currently chosen in DateEditValueDate.
            Call FillGrid(DateEditValueDate.DateTime)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonSWRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSWRefresh.Click
        Try
            ' The switch grid reloads from dtpSWValDate.EditValue, an Object, rather than a typed
            ' DateTime.
            Call FillGridSW(dtpSWValDate.EditValue)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonEdit.Click
        Try
            Call LoadRec()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonSWEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSWEdit.Click
        Try
            Call LoadRecSW()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A double-click opens the focused record by the same path as the Edit button.
    ''' </summary>
    Private Sub GridUPInput_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridUPInput.DoubleClick
        Try
            Call LoadRec()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on the switch grid does the same as the switch Edit button.
    ''' </summary>
    Private Sub gcFundSwitch_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcFundSwitch.DoubleClick
        Try
            Call LoadRecSW()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click
        Try
            'ByCriteria
            Dim fm As FormUnitPricingUnitInputRec

            ' The dialog starts with the current value date, empty strings and Date.MinValue. The
            ' grid is reloaded after the dialog closes, whatever the user did in it.
            fm = New FormUnitPricingUnitInputRec
            fm.Init(Me.DateEditValueDate.DateTime, "", "", Date.MinValue)
            fm.ShowDialog()
            fm.Dispose()

            FillGrid(DateEditValueDate.DateTime)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonSWNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSWNew.Click
        Try
            'ByCriteria
            Dim fm As FormUnitPricingClassFundSwitch

            fm = New FormUnitPricingClassFundSwitch
            ' The dialog starts with False, the switch value date and three empty strings, then
            ' the switch grid is reloaded after it closes.
            fm.Init(False, dtpSWValDate.EditValue, "", "", "")
            fm.ShowDialog()
            fm.Dispose()

            FillGridSW(dtpSWValDate.EditValue)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonExcel.Click
        Try
            Dim dlg As New SaveFileDialog()
            dlg.Filter = "Excel file|*.xls"
            ' The dialog result is ignored. Cancelling leaves FileName empty, so nothing is
            ' exported.
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                Me.GridUPInput.ExportToXls(dlg.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonSWExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSWExcel.Click
        Try
            Dim dlg As New SaveFileDialog()
            dlg.Filter = "Excel file|*.xls"
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                Me.gcFundSwitch.ExportToXls(dlg.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonDelete.Click
        Try
            Dim sFundCode As String = ""
            ' A setting of "0" is changed to "False" so that the SQL CASE below, which only tests
            ' for 'True', falls back to qValDate.
            Dim tmp1CrMhtd As String = UtilityService.GetCompanySetting("UPInputTm1CrMthdA")
            If tmp1CrMhtd = "0" Then tmp1CrMhtd = "False"
            ' CStr of a missing cell value gives "", so with no focused row the handler does
            ' nothing.
            sFundCode = CStr(BandedGridViewUPInput.GetFocusedRowCellValue("qFundCode"))
            If sFundCode <> "" Then
                If System.Windows.Forms.MessageBox.Show(MYLanguage.Stc_AreYouSureToDelete, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Formatting to "dd-MMM-yyyy" and converting back to Date removes any time
                    ' part before the date is used in queries.
                    Dim xdate As Date = Format(BandedGridViewUPInput.GetFocusedRowCellValue("qValDate"), "dd-MMM-yyyy")
                    Dim vSettleDate As Date = Format(BandedGridViewUPInput.GetFocusedRowCellValue("SettleDate"), "dd-MMM-yyyy")
                    Dim UPInputDataTable As New DsProGenUp.BoAAAUPricingInputTrnDataTable
                    Dim chkdt As New DataTable
                    ' Finds the pricing transaction for this fund and date. Rows whose
                    ' UnitCreationMethod is not 'A' match on qValDate. Rows with method 'A' match
                    ' on LastValDate when the setting is 'True', and on qValDate otherwise. Single
                    ' quotes in the values are doubled.
                    chkdt = UtilityService.GetDynamicData("select * from boaaaupricingtrn where qFundCode='" + Replace(sFundCode, "'", "''") + "' and ((qValDate='" & Format(xdate, "yyyyMMdd") & "' And UnitCreationMethod <> 'A') " _
                    & " or (Case When '" & Replace(tmp1CrMhtd, "'", "''") & "' = 'True' then LastValDate else qValDate End = '" & Format(xdate, "yyyyMMdd") & "' And UnitCreationMethod = 'A'))")
                    ' The input record to delete is found by fund, value date and settle date
                    ' together.
                    UPInputDataTable = UnitPricingService.GetUnitPricingInputTrnByFundValNSettleDate(sFundCode, CDate(xdate), CDate(vSettleDate)) 'CR-20170912-005
                    If UPInputDataTable.Rows.Count > 0 Then
                        ' Only the first matching pricing row is checked. A CloseFlag of "T"
                        ' blocks the delete.
                        If chkdt.Rows.Count > 0 AndAlso chkdt(0)("CloseFlag") = "T" Then
                            MessageBox.Show("Fund " + sFundCode + " for Date " + Format(chkdt(0).Item("qValDate"), "dd-MM-yyyy") + " ( Input Date - " + xdate + " ) already Closed. Unable to Delete!", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        ' Only the first input row is marked Deleted, and Update then sends that
                        ' deletion to the service.
                        UPInputDataTable.Rows(0).Delete()
                        UnitPricingService.UpdateBoAAAUPricingInputTrn(UPInputDataTable)
                        MessageBox.Show(MYLanguage.Stc_TransactionDeleted, MYLanguage.Stt_Deleted, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The grid is reloaded for the deleted row's date even when no input row was
                    ' found.
                    Call FillGrid(xdate)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ToolStripButtonSWDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSWDelete.Click
        Try
            Dim sFrFund As String
            Dim sToFund As String
            Dim xDate As Date
            Dim tmp1CrMhtd As String = UtilityService.GetCompanySetting("UPInputTm1CrMthdA")
            If tmp1CrMhtd = "0" Then tmp1CrMhtd = "False"
            sFrFund = CStr(Me.gvFundSwitch.GetFocusedRowCellValue("FundFrom"))
            sToFund = CStr(Me.gvFundSwitch.GetFocusedRowCellValue("FundTo"))
            Dim RefFundCode As String = CStr(Me.gvFundSwitch.GetFocusedRowCellValue("RefFundCode"))
            ' Both the from-fund and the to-fund must be present before a delete is offered.
            If sFrFund <> "" And sToFund <> "" Then
                If System.Windows.Forms.MessageBox.Show(MYLanguage.Stc_AreYouSureToDelete, MYLanguage.Stt_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    xDate = CDate(Me.gvFundSwitch.GetFocusedRowCellValue("qValDate"))
                    Dim UPSwitchDataTable As New DsProGenUp.BoAAAUPricingSwitchTrnDataTable
                    ' The switch record is found by date, from-fund, to-fund and RefFundCode.
                    UPSwitchDataTable = UnitPricingService.GetUPSwithcTrnByFundNDate(xDate, sFrFund, sToFund, RefFundCode)
                    Dim chkdt As New DataTable
                    If UPSwitchDataTable.Rows.Count > 0 Then
                        ' The same closed-period query is run for the from-fund, and then again
                        ' for the to-fund. If either one is closed, the delete stops.
                        chkdt = UtilityService.GetDynamicData("select * from boaaaupricingtrn where qFundCode='" + Replace(sFrFund, "'", "''") + "' and ((qValDate='" & Format(xDate, "yyyyMMdd") & "' And UnitCreationMethod <> 'A') " _
                                            & " or (Case When '" & Replace(tmp1CrMhtd, "'", "''") & "' = 'True' then LastValDate else qValDate End = '" & Format(xDate, "yyyyMMdd") & "' And UnitCreationMethod = 'A'))")
                        If chkdt.Rows.Count > 0 AndAlso chkdt(0)("CloseFlag") = "T" Then
                            MessageBox.Show("Fund " + sFrFund + " for Date " + Format(chkdt(0).Item("qValDate"), "dd-MM-yyyy") + " ( Input Date - " + xDate + " ) already Closed. Unable to Delete!", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        chkdt = UtilityService.GetDynamicData("select * from boaaaupricingtrn where qFundCode='" + Replace(sToFund, "'", "''") + "' and ((qValDate='" & Format(xDate, "yyyyMMdd") & "' And UnitCreationMethod <> 'A') " _
                                            & " or (Case When '" & Replace(tmp1CrMhtd, "'", "''") & "' = 'True' then LastValDate else qValDate End = '" & Format(xDate, "yyyyMMdd") & "' And UnitCreationMethod = 'A'))")
                        If chkdt.Rows.Count > 0 AndAlso chkdt(0)("CloseFlag") = "T" Then
                            MessageBox.Show("Fund " + sToFund + " for Date " + Format(chkdt(0).Item("qValDate"), "dd-MM-yyyy") + " ( Input Date - " + xDate + " ) already Closed! Unable to Delete!", MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        ' Only the first switch row is deleted, and only after both funds pass the
                        ' closed check.
                        UPSwitchDataTable.Rows(0).Delete()
                        UnitPricingService.UpdateUnitPricingSwtichTrn(UPSwitchDataTable)
                        MessageBox.Show(MYLanguage.Stc_TransactionDeleted, MYLanguage.Stt_Deleted, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' Reloads the switch grid for the date of the focused row, whether or not a
                    ' record was deleted.
                    Call FillGridSW(xDate)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
