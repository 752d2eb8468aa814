' Event handlers for the allocation control: printing an Excel allocation sheet, checking and
' applying a broker, formatting numeric boxes, deriving the settlement date and opening detail
' dialogs. The print and broker handlers both walk the shared DT table of per-fund allocation
' rows; print also reads m_sBuySell and the price fields, and broker validation writes qCPCode
' back into DT. The units-done handler sets m_bPartiallyDone for other code to read. Every handler
' sends exceptions to ExceptionPolicy.HandleException under "PresentationPolicy" and rethrows only
' when that call returns True.
Imports FendarenServiceRef
Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Print RS Allocation Account Template of RS as Per RS Allocation Instruction
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Dim dstStock As DataTable
        ' Declared outside the Try so the Catch block can shut down and release an Excel instance
        ' that was started before the failure.
        Dim oXL As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            ' Only row 0 of the result is used below, for the issuer, group, sector and currency
            ' cells.
            dstStock = FendarenServices.RadarStockService.GetStockDetails(Me.CmbStock.Text, m_sBuySell)
            Dim fileName As String
            ' The setting and the file name are joined directly with no separator added, so the
            ' setting value must already end with a path separator.
            fileName = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") + "Radar_Stock_Allocation_Instruction.xls"
            ' A new Excel process is started for each print, and the template opens as its active
            ' workbook; every unqualified Range call below writes to that workbook's active sheet.
            oXL = New Microsoft.Office.Interop.Excel.Application()
            oXL.Workbooks.Open(fileName)
            oXL.Range("C5").Value = m_sBuySell
            oXL.Range("C6").Value = dOrderPrice
            oXL.Range("C7").Value = TxtFinalPrice.Text
            oXL.Range("C8").Value = DtTradeDate.Text
            ' C9 shows whether the deal is married, and C10 carries the spec rate only in that
            ' case, with a dash otherwise.
            If ChkMarriedDeal.CheckState = CheckState.Checked Then
                oXL.Range("C9").Value = "YES"
            Else
                oXL.Range("C9").Value = "NO"
            End If
            If ChkMarriedDeal.CheckState = CheckState.Checked Then
                oXL.Range("C10").Value = TxtSpecRate.Text
            Else
                oXL.Range("C10").Value = "-"
            End If
            oXL.Range("G5").Value = LblSecurityName.Text
            oXL.Range("I5").Value = CmbStock.Text
            oXL.Range("G6").Value = dstStock(0).Item("qIssuerCode")
            oXL.Range("I6").Value = dstStock(0).Item("qIssuerGrpCode")
            oXL.Range("G7").Value = dstStock(0).Item("SectorName")
            oXL.Range("I7").Value = dstStock(0).Item("qKLSESector")
            oXL.Range("G8").Value = dPriceClose
            oXL.Range("G9").Value = dstStock(0).Item("Currency")
            ' The print time is written as text in the current culture's date format, not as an
            ' Excel date.
            oXL.Range("G10").Value = Date.Now.ToString
            oXL.Range("I9").Value = DtSettleDate.Text
            oXL.Range("L4").Value = strOrderGrpID
            oXL.Range("L5").Value = 0
            oXL.Range("L5").Value = TxtTotalOrder.Text
            oXL.Range("L6").Value = TxtTotalUnitDone.Text
            oXL.Range("L7").Value = TxtTotalUnitDone.Text
            oXL.Range("L9").Value = Me.CmbBroker.Text
            ' Rows with zero or negative Quantity are skipped and the rest are packed from sheet
            ' row 13 with no gaps. For example, DT quantities 100, 0, 50 fill sheet rows 13 and
            ' 14. A13:M50 is cleared first so template content does not remain.
            If DT.Rows.Count > 0 Then
                oXL.Range("A13:M50").ClearContents()
                Dim iGridRow As Integer = 13
                For i As Integer = 0 To DT.Rows.Count - 1
                    If DT(i).Item("Quantity") > 0 Then
                        oXL.Range("A" & iGridRow).Value = DT(i).Item("qManagerCode").ToString
                        oXL.Range("B" & iGridRow).Value = DT(i).Item("qFundCode").ToString
                        oXL.Range("C" & iGridRow).Value = DT(i).Item("FundValue").ToString
                        oXL.Range("D" & iGridRow).Value = DT(i).Item("TPercent").ToString
                        oXL.Range("E" & iGridRow).Value = DT(i).Item("CPercent").ToString
                        oXL.Range("F" & iGridRow).Value = DT(i).Item("Veto").ToString
                        ' Columns G and J are always filled with a fixed "0" and do not come from
                        ' DT.
                        oXL.Range("G" & iGridRow).Value = "0"
                        oXL.Range("H" & iGridRow).Value = DT(i).Item("RuleMax").ToString
                        oXL.Range("I" & iGridRow).Value = DT(i).Item("OrderQty").ToString
                        oXL.Range("J" & iGridRow).Value = "0"
                        oXL.Range("K" & iGridRow).Value = DT(i).Item("Quantity").ToString
                        iGridRow += 1
                    End If
                Next
            End If
            ' Recalculates so that formulas in the template reflect the values just written before
            ' the sheet is shown.
            oXL.Calculate()
            ' On success the instance stays open and visible for the user, and this method keeps
            ' no further reference to it.
            oXL.Visible = True
            oXL.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        Catch ex As Exception
            ' On failure, alerts are turned off so Quit does not stop at a save prompt for the
            ' modified workbook, and the COM reference is then released.
            If oXL IsNot Nothing Then
                oXL.DisplayAlerts = False
                oXL.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(oXL)
                oXL = Nothing
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' After changing Stock, Reloaded stock.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CmbStock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStock.Click
        Try
            ' The stock list is reloaded on each click, then the dropdown is opened through a
            ' late-bound call on sender, which is typed as Object.
            CmbStockLoad()
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Brokers is filed on when CmbBroker is validated.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CmbBroker_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBroker.Validated
        Dim drCP As Object
        Dim dstBroker As New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable
        Try
            ' An empty broker is ignored, leaving the rows and the counterparty name unchanged.
            If Me.CmbBroker.Text = "" Then Exit Sub
            For Each drCP In DT.Rows
                ' The exchange is looked up from the security by stock text, and each fund in DT
                ' is checked for a broker record on that exchange. The first fund with none shows
                ' an error, returns focus to the combo and exits.
                dstBroker = FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(Me.CmbBroker.Text, drCP("qFundCode").ToString, FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text, ""))
                If dstBroker.Rows.Count <= 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(MYLanguage.Str_InvalidBroker & " for Fund: " & drCP("qFundCode").ToString, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.CmbBroker.Focus()
                    Exit Sub
                End If

            Next

            ' This loop runs only after every fund has passed, so the broker code is applied to
            ' all rows or to none.
            For Each drCP In DT.Rows
                drCP("qCPCode") = Me.CmbBroker.Text
            Next
            TxtCPName.Text = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", Me.CmbBroker.Text, "")

            ' Runs only after every DT row carries the new broker code and the counterparty name
            ' has been filled.
            ValidateTranPrice(False, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' to validate Total unit done
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtTotalUnitDone_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotalUnitDone.EditValueChanged
        Try
            ' Reformats to two decimals with digit grouping, for example "1500" becomes "1,500.00"
            ' under a comma-grouping culture. Setting Text raises this event again, but the
            ' formatted value stays the same on the second pass. m_bPartiallyDone becomes True
            ' when units done differ from the total order, for example 800 done against 1,000
            ' ordered.
            If TxtTotalUnitDone.Text.Length <> 0 Then
                TxtTotalUnitDone.Text = FormatNumber(TxtTotalUnitDone.Text, 2, TriState.False, , TriState.True)
                If CDbl(TxtTotalUnitDone.Text) <> CDbl(TxtTotalOrder.Text) Then
                    m_bPartiallyDone = True
                Else
                    m_bPartiallyDone = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtFinalPrice_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFinalPrice.EditValueChanged
        Try
            ' Formats only when the box lacks focus, so the value is not rewritten while the user
            ' is typing. The eight decimals include a leading zero, so "1.5" becomes "1.50000000".
            If TxtFinalPrice.Text.Length <> 0 AndAlso Not TxtFinalPrice.ContainsFocus AndAlso IsNumeric(TxtFinalPrice.Text) Then
                TxtFinalPrice.Text = FormatNumber(TxtFinalPrice.Text, 8, TriState.True, , TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub TxtSpecRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSpecRate.KeyPress
        Try
            ' Character code 13 is Enter, which runs the same validation that leaving the field
            ' would run.
            If Asc(e.KeyChar) = 13 Then TxtSpecRate_Validated(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub DtTradeDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtTradeDate.Validated
        Try
            Dim nSettlementLeg As Integer = 0
            ' The stock's exchange is found first and used to read its SettlementLeg, which CInt
            ' converts. The trade date, that leg and the current company's country are then passed
            ' to GetWorkDay to set the settle date.
            nSettlementLeg = CInt(FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text, ""), ""))
            DtSettleDate.DateTime = FendarenServices.UtilityService.GetWorkDay(DtTradeDate.DateTime, nSettlementLeg, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' click on limit opens the Compliance screen with appropriate fund value & currency
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DoubleClick
        Try
            ' Only a double-click in the RuleMax column opens the limit dialog, and any other
            ' column does nothing.
            If (GridView.FocusedColumn.FieldName = "RuleMax") Then
                Dim fLimitDetails As New FormLimitDetails
                Dim strType As String
                ' Any side other than exactly "Buy" maps to "S".
                strType = IIf(m_sBuySell = "Buy", "B", "S")
                ' The focused row handle is resolved to its data row, so sorting or filtering
                ' the grid does not change which fund is used.
                fLimitDetails.Set_Parameters(GridView.GetDataRow(GridView.FocusedRowHandle).Item("qFundCode").ToString, CmbStock.EditValue.ToString, strType, "A", FendarenServices.RadarStockService.GetSettlementLength(CmbStock.EditValue.ToString), 1, TxtFinalPrice.EditValue)
                ' Shown modally, so the control waits until the limit dialog is closed.
                fLimitDetails.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnMoreDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMoreDetails.Click
        Try
            ' Shows the stock chosen by combo text in a modal dialog.
            Dim objShowStockDetails As New FormStockDetails
            objShowStockDetails.Set_Stock(CmbStock.Text)
            objShowStockDetails.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
