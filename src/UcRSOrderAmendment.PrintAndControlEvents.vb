' Event handlers for an order amendment control. They print a deal instruction into an Excel
' workbook, check the chosen broker against every fund row, format the price, and derive the
' settlement date from the trade date. They also colour grid cells against limits and open modal
' dialogs for limit requests, limit details and stock details. CmbStock's text is the shared key
' for every exchange and security lookup, and m_sBuySell sets the deal side. Each handler passes
' failures to ExceptionPolicy under "PresentationPolicy" and rethrows only when the policy returns
' True.
Imports ObreRo.MainMdl

Partial Public Class UcRSOrderAmendment
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ' Declared outside the Try so that the Catch block can still reach the Excel instance and
        ' close it.
        Dim strApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try

            ' Header cells below read only row 0 of this table, while the fund block reads every
            ' row.
            Dim DT As DataTable = FendarenServiceRef.FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, m_sBuySell)

            ' The path is built by plain concatenation, so the stored setting must already end
            ' with a path separator.
            Dim filepath As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Radar_Stock_Deal_Instruction.xls"

            ' Each click starts a separate, hidden Excel instance.
            strApp = New Microsoft.Office.Interop.Excel.Application
            strApp.Workbooks.Open(filepath)
            ' Application.Range addresses the active sheet, which is the sheet of the workbook
            ' just opened.
            strApp.Range("C5").Value = m_sBuySell
            ' The exchange is looked up from the security table, keyed by the stock code.
            strApp.Range("C6").Value = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text)
            strApp.Range("C7").Value = TxtPrice.Text
            strApp.Range("C8").Value = DtTradeDate.Text
            strApp.Range("C9").Value = DT(0)("MarriedDeal").ToString
            strApp.Range("C10").Value = DT(0)("MarriedBroRate").ToString

            strApp.Range("G5").Value = LblSecurityName.Text
            strApp.Range("I5").Value = CmbStock.Text


            strApp.Range("G6").Value = DT(0)("qIssuerCode").ToString
            strApp.Range("I6").Value = DT(0)("qIssuerGrpCode").ToString
            strApp.Range("G7").Value = DT(0)("SectorName").ToString
            strApp.Range("I7").Value = DT(0)("qKLSESector").ToString
            strApp.Range("G8").Value = TxtLastPrice.Text
            strApp.Range("G9").Value = DT(0)("Currency").ToString
            ' "{0:g}" gives the short date and short time in the current culture.
            strApp.Range("G10").Value = (String.Format("{0:g}", DateTime.Now)).ToString

            strApp.Range("H12").Value = CmbBroker.Text
            ' The broker row keeps only the broker code in H12 and blanks the four cells after it.
            strApp.Range("I12").Value = ""
            strApp.Range("J12").Value = ""
            strApp.Range("K12").Value = ""
            strApp.Range("L12").Value = ""


            If DT.Rows.Count > 0 Then
                ' Clears the template's fund block first, so no values are left over from a
                ' previous save of the file.
                strApp.Range("A13:M50").ClearContents()

                ' The sheet row advances separately from i, so skipped rows leave no gaps. For
                ' example, quantities 5, 0 and 3 are written to rows 13 and 14.
                Dim iRowCount As Integer = 13
                For i = 0 To DT.Rows.Count - 1
                    If DT(i)("Quantity") > 0 Then
                        strApp.Range("A" & iRowCount).Value = DT(i)("qManagerCode").ToString
                        strApp.Range("B" & iRowCount).Value = DT(i)("qFundCode").ToString
                        strApp.Range("C" & iRowCount).Value = DT(i)("FundValue").ToString
                        strApp.Range("D" & iRowCount).Value = DT(i)("TPercent").ToString
                        strApp.Range("E" & iRowCount).Value = DT(i)("CPercent").ToString
                        strApp.Range("F" & iRowCount).Value = DT(i)("Veto").ToString
                        strApp.Range("G" & iRowCount).Value = DT(i)("RuleMax").ToString
                        strApp.Range("H" & iRowCount).Value = DT(i)("Quantity").ToString
                        iRowCount = iRowCount + 1

                    End If
                Next
            End If
            ' The workbook is shown only after every cell is filled, and the Catch block tests
            ' this visibility.
            strApp.Visible = True
            strApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

        Catch ex As Exception
            ' A failure before the workbook is shown quits the hidden instance without save
            ' prompts. Once it is visible, it is left open for the user.
            If strApp IsNot Nothing AndAlso Not strApp.Visible Then
                strApp.DisplayAlerts = False
                strApp.Quit()
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStock_Click(sender As Object, e As EventArgs) Handles CmbStock.Click
        Try
            CmbStockLoad()
            ' The combo is reloaded on every click, and its popup is then opened through a
            ' late-bound call on the sender.
            sender.ShowPopup()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub CmbBroker_Validated(sender As Object, e As EventArgs) Handles CmbBroker.Validated
        Try
            ' An empty broker is skipped, which leaves TxtCPName unchanged.
            If CmbBroker.Text = "" Then Exit Sub
            Dim oDTCPGroup As New FendarenServiceRef.RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable

            ' The broker must be valid for every fund row on the stock's exchange. The first fund
            ' that fails shows a message, returns focus to the broker box and stops before the
            ' name is filled.
            For Each r In DT.Rows
                Dim DTBroker As DataTable = FendarenServiceRef.FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(CmbBroker.Text, r("qFundCode").ToString, FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text))
                If DTBroker.Rows.Count <= 0 Then

                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_InvalidBroker + " for Fund: " + r("qFundCode").ToString, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbBroker.Focus()
                    Exit Sub
                End If
            Next

            ' The counterparty name is set only after every fund has passed the check.
            TxtCPName.Text = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbBroker.Text)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub TxtPrice_EditValueChanged(sender As Object, e As EventArgs) Handles TxtPrice.EditValueChanged
        Try
            If TxtPrice.Text.Length > 0 AndAlso Not TxtPrice.ContainsFocus AndAlso IsNumeric(TxtPrice.Text) Then
                ' Writing Text here changes the value again, but reformatting text that is
                ' already formatted gives the same string, so the event settles after one more
                ' pass. For example, "1234.5" becomes "1,234.50000000" with eight decimals, a
                ' leading zero and digit grouping. Text still being typed waits for Validated,
                ' and text that is not numeric is left as it is.
                TxtPrice.Text = FormatNumber(TxtPrice.Text, 8, TriState.True, TriState.UseDefault, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub DtTradeDate_Validated(sender As Object, e As EventArgs) Handles DtTradeDate.Validated
        Try
            Dim iSettlementLeg As Integer = 0
            Dim sExchange As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text)
            ' The settlement leg comes from the exchange table and is converted implicitly to
            ' Integer.
            iSettlementLeg = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", sExchange)

            ' The settle date is asked of the service from the trade date, the leg count and the
            ' country of the current company.
            DtSettleDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(DtTradeDate.DateTime, iSettlementLeg, FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", MdlGlobalVariable.g_CurrentCompanyID))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try
            ' Limit colouring applies to the RuleMax column only, and is off while pool fund
            ' allocation is active.
            If e.Column.FieldName = "RuleMax" And Not bPoolFundAllocation Then
                ' Only Quantity is checked for null. RuleMax and Threshold are converted directly.
                If Not IsDBNull(GridView.GetRowCellValue(e.RowHandle, "Quantity")) Then
                    Dim Quantity As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "Quantity"))
                    Dim LimitValue As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "RuleMax"))
                    Dim ThresholdValue As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "Threshold"))
                    ' With RuleMax 1000 and Threshold 800, a quantity of 1200 turns the cell
                    ' orange-red, 900 turns it yellow, and 500 turns it white. A quantity of zero
                    ' or less keeps the default look.
                    If Quantity > 0 Then
                        If Quantity > LimitValue Then
                            e.Appearance.BackColor = Color.OrangeRed
                            e.Appearance.ForeColor = Color.White
                        ElseIf Quantity > ThresholdValue Then
                            e.Appearance.BackColor = Color.Yellow
                            e.Appearance.ForeColor = Color.OrangeRed
                        Else
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If


            ' These three columns get a light background on every row, separate from the limit
            ' colouring above.
            If e.Column.FieldName = "Remark" Or e.Column.FieldName = "ERate" Or e.Column.FieldName = "Quantity" Then
                e.Appearance.BackColor = Color.LightGoldenrodYellow
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnIncreaseLimit_Click(sender As Object, e As EventArgs) Handles BtnIncreaseLimit.Click
        Try
            Dim RequestForm As New FormLimitAdditionalLimitRequest
            ' The request form receives the current user's ID and the compliance asset class of
            ' the selected stock.
            RequestForm.Set_Para(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, FendarenServiceRef.FendarenServices.UtilityService.GetDesc("ComplianceAssetClass", "aaAAASecuritySdf", "qStockCode", CmbStock.Text))
            RequestForm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            If GridView.FocusedColumn.FieldName = "RuleMax" Then
                Dim LimitDetailsForm As New FormLimitDetails
                ' Any side other than "BUY" is sent as "S".
                Dim sDeal As String = If(m_sBuySell = "BUY", "B", "S")


                ' The focused row handle is resolved to its data row, so sorting or filtering
                ' the grid does not change which fund is used.
                LimitDetailsForm.Set_Parameters(GridView.GetDataRow(GridView.FocusedRowHandle)("qFundCode").ToString, CmbStock.EditValue.ToString, _
                                                sDeal, "O", FendarenServiceRef.FendarenServices.RadarStockService.GetSettlementLength(CmbStock.EditValue.ToString), _
                                                1, TxtPrice.EditValue)
                ' Modal, so the grid waits until the details form is closed.
                LimitDetailsForm.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub BtnMoreDetails_Click(sender As Object, e As EventArgs) Handles BtnMoreDetails.Click
        Try
            Dim StockDetailFrm As New FormStockDetails
            ' The stock code is handed over before the form is shown modally.
            StockDetailFrm.Set_Stock(CmbStock.Text)
            StockDetailFrm.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
