' Fills an Excel dealing-instruction template for a multi-fund stock order, keeps the order price
' formatted and validated, and derives the settlement date from the trade date. It also opens the
' limit-detail, additional-limit and stock-detail dialogs. Grid rows live in the shared DT table:
' a price change may reset their allocations, and the printout reads only rows that have a broker
' allocation. Each handler passes exceptions to the "PresentationPolicy" exception policy and
' rethrows only when that policy asks for it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Imports Microsoft.Office.Interop

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl


    Private Sub BtnPrintDealingInstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintDealingInstruction.Click
        Try
            ' The workbook is built only when broker validation passes; otherwise the user gets an
            ' information message and Excel is never started.
            If ValidateBrokerOnSave() = True Then
                Dim ExportFolder As String = getLocalReportDirectory()
                ' The template is copied into the local report directory first, so the path built
                ' below, from that folder and the same file name, points at the fresh copy.
                ModClientUtility.DownloadExcelFileFromServerFolder("Radar_Stock_Deal_Instruction.xls")
                Dim ReportFilePath As String = String.Concat(ExportFolder, "\", "Radar_Stock_Deal_Instruction.xls")
                ' Excel is started visible and maximized so the user can review and print the
                ' sheet; the workbook is left open and is not saved or closed here.
                Dim appExcel As Excel.Application = New Excel.Application()

                appExcel.WindowState = Excel.XlWindowState.xlMaximized
                appExcel.Visible = True
                appExcel.Workbooks.Open(ReportFilePath)
                appExcel.Range("C5").Value = CmbBuySell.Text
                appExcel.Range("C6").Value = CmbExchange.Text
                appExcel.Range("C7").Value = TxtPrice.Text
                appExcel.Range("C8").Value = DtTradeDate.Text
                appExcel.Range("C9").Value = "NO"
                appExcel.Range("C10").Value = "-"
                appExcel.Range("G5").Value = LblSecName.Text
                appExcel.Range("I5").Value = CmbSec.Text
                appExcel.Range("G6").Value = "N/A"
                appExcel.Range("I6").Value = "N/A"
                appExcel.Range("G7").Value = "N/A"
                appExcel.Range("I7").Value = "N/A"
                appExcel.Range("G8").Value = TxtLastPrice.Text
                appExcel.Range("G9").Value = TxtCurrency.Text
                appExcel.Range("G10").Value = System.DateTime.Now.ToString()
                appExcel.Range("H12").Value = GvColBroker1.Caption
                appExcel.Range("I12").Value = GvColBroker2.Caption
                appExcel.Range("J12").Value = GvColBroker3.Caption
                appExcel.Range("K12").Value = GvColBroker4.Caption
                appExcel.Range("L12").Value = GvColBroker5.Caption

                ' The template's detail area is cleared only when there are rows to write; with an
                ' empty table, any contents already in the template stay.
                If DT.Rows.Count > 0 Then
                    appExcel.Range("A13:M50").ClearContents()

                    ' X is the next sheet row and advances only when a row is written, so skipped
                    ' funds leave no gaps. For example, if only rows 0 and 2 have allocations,
                    ' they land on sheet rows 13 and 14.
                    Dim X As Integer = 13
                    For i As Integer = 0 To DT.Rows.Count - 1
                        ' A fund is printed only when its five broker amounts sum to more than
                        ' zero. A DBNull broker value would make CDbl throw, and the error goes to
                        ' the catch below.
                        If CDbl(DT(i)("Broker1")) + CDbl(DT(i)("Broker2")) + CDbl(DT(i)("Broker3")) + CDbl(DT(i)("Broker4")) + CDbl(DT(i)("Broker5")) > 0 Then
                            appExcel.Range("A" & X).Value = DT(i)("qManagerCode").ToString
                            appExcel.Range("B" & X).Value = DT(i)("qFundCode").ToString
                            appExcel.Range("C" & X).Value = DT(i)("FundValue").ToString
                            appExcel.Range("D" & X).Value = DT(i)("TPercent").ToString
                            appExcel.Range("E" & X).Value = DT(i)("CPercent").ToString
                            appExcel.Range("F" & X).Value = DT(i)("Veto").ToString
                            appExcel.Range("G" & X).Value = DT(i)("RuleMax").ToString
                            appExcel.Range("H" & X).Value = DT(i)("Broker1").ToString
                            appExcel.Range("I" & X).Value = DT(i)("Broker2").ToString
                            appExcel.Range("J" & X).Value = DT(i)("Broker3").ToString
                            appExcel.Range("K" & X).Value = DT(i)("Broker4").ToString
                            appExcel.Range("L" & X).Value = DT(i)("Broker5").ToString
                            X += 1
                        End If
                    Next
                End If
                ' Recalculates so any formulas in the template reflect the values just written.
                appExcel.Calculate()
            Else
                XtraMessageBox.Show(MYLanguage.Str_OrderWithInvalidBrokerFound, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub TxtPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPrice.KeyPress
        Try
            ' Character 13 is Enter; moving focus to the grid takes focus off the price box and
            ' lets its Validated handler run.
            If Asc(e.KeyChar) = 13 Then
                GridStockMain.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtPrice_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrice.Validated
        Try
            ' Runs the formatting handler now that the box has lost focus, because while it had
            ' focus the reformat was skipped.
            TxtPrice_EditValueChanged(sender, e)
            ' Except in trading mode 2, a new price discards every row's allocation: quantity,
            ' buy/sell and the five broker amounts go to zero, and TPercent is reset to CPercent.
            If CmbTradingMode.SelectedIndex <> 2 Then
                For i As Integer = 0 To DT.Rows.Count - 1
                    DT(i)("Quantity") = 0
                    DT(i)("TPercent") = DT(i)("CPercent")
                    DT(i)("BuySell") = 0
                    DT(i)("Broker1") = 0
                    DT(i)("Broker2") = 0
                    DT(i)("Broker3") = 0
                    DT(i)("Broker4") = 0
                    DT(i)("Broker5") = 0
                Next
            End If

            ' The price check and gross proceeds run after the reset, so they see the new price
            ' and the cleared allocations.
            ValidateTranPrice()
            CalGrossProceed()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub TxtPrice_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrice.EditValueChanged
        Try
            If TxtPrice.Text.Length > 0 AndAlso Not TxtPrice.ContainsFocus AndAlso IsNumeric(TxtPrice.Text) Then
                ' Eight decimals with a leading digit and grouped thousands, so "1234.5" becomes
                ' "1,234.50000000". Setting Text raises this event again, but reformatting an
                ' already formatted value gives the same string. Empty or non-numeric text is
                ' skipped, and text still being typed waits for Validated.
                TxtPrice.Text = FormatNumber(TxtPrice.Text, 8, TriState.True, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub DtTradeDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtTradeDate.Validated
        Try
            Dim Leg As Integer = 0
            ' The exchange's settlement leg and the company's country code are passed with the
            ' trade date to GetWorkDay, which produces the settlement date.
            Leg = FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", CmbExchange.Text, "")
            DtSettleDate.DateTime = FendarenServices.UtilityService.GetWorkDay(DtTradeDate.DateTime, Leg, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
            ' The exchange rate is refreshed and the price re-checked only after the settlement
            ' date has been set.
            RefreshExchangeRate()
            ValidateTranPrice()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        Try
            ' Acts only on a double-click in the RuleMax column, and only when a price has been
            ' entered.
            If GridView.FocusedColumn.FieldName = "RuleMax" Then
                If TxtPrice.Text.Length > 0 Then
                    Dim FrmLimit As New FormLimitDetails
                    ' The first buy/sell item maps to "B" and any other to "S".
                    Dim BuySell As String = IIf(CmbBuySell.SelectedIndex = 0, "B", "S")
                    ' The dialog receives the focused fund, the security, the side, "O", the
                    ' security's settlement length, 1 and the price text exactly as displayed.
                    FrmLimit.Set_Parameters(GridView.GetFocusedRowCellValue("qFundCode").ToString, CmbSec.EditValue.ToString, _
                                               BuySell, "O", FendarenServices.RadarStockService.GetSettlementLength(CmbSec.EditValue.ToString), _
                                               1, TxtPrice.Text)

                    FrmLimit.ShowDialog()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnIncreaseLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIncreaseLimit.Click
        Try
            Dim Frm As New FormLimitAdditionalLimitRequest
            ' The request form is given the current user's ID and the compliance asset class
            ' looked up by stock code.
            Frm.Set_Para(SecurityManager.CurrentUser.U_ID, FendarenServices.UtilityService.GetDesc("ComplianceAssetClass", "aaAAASecuritySdf", "qStockCode", CmbSec.Text, ""))
            Frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ChkCrossTrade_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Vetoes are refreshed before limits, and RefreshLimit is called with False.
            RefreshVeto()
            RefreshLimit(False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnMoreDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreDetails.Click
        Try
            Dim Frm As New FormStockDetails
            ' The stock detail form is keyed by the security text shown in the combo.
            Frm.Set_Stock(CmbSec.Text)
            Frm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub GridView_ValidatingEditor(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles GridView.ValidatingEditor
        Try
            ' A cleared cell (Nothing or DBNull) is stored as 0, which keeps numeric columns such
            ' as the broker amounts convertible by CDbl when the instruction is printed.
            If IsDBNull(e.Value) Or IsNothing(e.Value) Then
                e.Value = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
