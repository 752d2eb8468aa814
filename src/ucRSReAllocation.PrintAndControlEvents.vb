' Event handlers for a stock re-allocation control: printing an allocation instruction sheet
' through Excel automation, and reacting to edits of the broker, stock, trade date, price and
' quantity fields. The handlers share the per-fund allocation table DT, the buy/sell flag
' m_sBuySell and the stock chosen in CmbStock. Broker validation writes the chosen counterparty
' into every DT row before it calls ValidateTranPrice. The trade date sets the settlement date
' through the settlement leg of the stock's exchange. Each handler passes exceptions to the
' "PresentationPolicy" handler and rethrows only when that handler returns True.
Imports FendarenCommonLib
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports System.Data.SqlClient
Imports Ionic.Zip
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenServiceRef.RS_SDFEquity.dsSDFEquity
Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Prints only when the quantities in DT add up to the units done. It then opens the template
    ''' workbook, fills the header cells and one sheet row per fund with a positive quantity, and
    ''' leaves Excel open and visible for the user.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Dim xlsObject As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            Dim dblTotalQty As Double = 0
            ' Every row counts toward the total, including rows with zero quantity.
            For i As Integer = 0 To DT.Rows.Count - 1 Step 1
                dblTotalQty += DT(i)("Quantity")
            Next
            If TxtTotalUnitDone.Text <> dblTotalQty Then
                ' The shortfall is units done minus units allocated and goes into both the text
                ' and the caption. For example, 1000 done and 600 allocated shows 400.
                MessageBox.Show(TxtTotalUnitDone.Text - dblTotalQty & MYLanguage.Str_AllocateRemainingUnit, TxtTotalUnitDone.Text - dblTotalQty & MYLanguage.Str_Remaining, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dtStock As DataTable
            dtStock = FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, m_sBuySell)

            Dim iRowFill As Integer
            Dim strReport As String


            ' The company setting is joined directly to the file name, so the stored path must end
            ' with a separator.
            strReport = FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Radar_Stock_Allocation_Instruction.xls"

            ' From here on, a failure leaves a hidden Excel instance behind, which the Catch block
            ' closes.
            xlsObject = New Microsoft.Office.Interop.Excel.Application
            xlsObject.Workbooks.Open(strReport)

            xlsObject.Range("C5").Value = m_sBuySell
            ' The order price is taken from the first allocation row, so DT needs at least one row
            ' at this point.
            xlsObject.Range("C6").Value = DT(0)("OrderPrice")
            xlsObject.Range("C7").Value = TxtFinalPrice.Text
            xlsObject.Range("C8").Value = DtTradeDate.Text
            ' C9 holds the married-deal flag as YES or NO. C10 holds the spec rate only for a
            ' married deal and "-" otherwise.
            If ChkMarriedDeal.CheckState = CheckState.Checked Then
                xlsObject.Range("C9").Value = "YES"
            Else
                xlsObject.Range("C9").Value = "NO"
            End If
            If ChkMarriedDeal.CheckState = CheckState.Checked Then
                xlsObject.Range("C10").Value = TxtSpecRate.Text
            Else
                xlsObject.Range("C10").Value = "-"
            End If

            xlsObject.Range("G5").Value = LblSecName.Text
            xlsObject.Range("I5").Value = CmbStock.Text
            ' GetStockDetails must return at least one row. Otherwise the exception goes to the
            ' policy handler and the hidden Excel is closed.
            xlsObject.Range("G6").Value = dtStock(0)("qIssuerCode")
            xlsObject.Range("I6").Value = dtStock(0)("qIssuerGrpCode")
            xlsObject.Range("G7").Value = dtStock(0)("SectorName")
            xlsObject.Range("I7").Value = dtStock(0)("qKLSESector")
            xlsObject.Range("G8").Value = dtStock(0)("PriceClose")
            ' The currency is looked up in the security table by stock code.
            xlsObject.Range("G9").Value = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", CmbStock.Text, "")
            xlsObject.Range("G10").Value = DateTime.Now.ToString
            xlsObject.Range("I9").Value = DtSettleDate.Text

            xlsObject.Range("L4").Value = strOrderGrpID
            xlsObject.Range("L5").Value = TxtTotalOrder.Text
            ' L6 and L7 both receive the units-done text.
            xlsObject.Range("L6").Value = TxtTotalUnitDone.Text
            xlsObject.Range("L7").Value = TxtTotalUnitDone.Text
            xlsObject.Range("L9").Value = CmbBroker.Text


            If DT.Rows.Count > 0 Then
                ' Template rows 13 to 50 are cleared first so that no earlier content stays among
                ' the fund rows.
                xlsObject.Range("A13:M50").ClearContents()
                iRowFill = 13
                For iRow As Integer = 0 To DT.Rows.Count - 1 Step 1
                    ' Rows with zero or negative quantity are skipped, and iRowFill advances only
                    ' on a write, so the sheet rows stay contiguous. For example, quantities 100,
                    ' 0 and 50 fill sheet rows 13 and 14.
                    If DT(iRow)("Quantity") > 0 Then
                        xlsObject.Range("A" & iRowFill).Value = DT(iRow)("qManagerCode").ToString()
                        xlsObject.Range("B" & iRowFill).Value = DT(iRow)("qFundCode").ToString()
                        xlsObject.Range("C" & iRowFill).Value = DT(iRow)("FundValue").ToString()
                        xlsObject.Range("D" & iRowFill).Value = DT(iRow)("TPercent").ToString()
                        xlsObject.Range("E" & iRowFill).Value = DT(iRow)("CPercent").ToString()
                        xlsObject.Range("F" & iRowFill).Value = DT(iRow)("Veto").ToString()
                        ' Column G is always written as "0", and column J is left untouched.
                        xlsObject.Range("G" & iRowFill).Value = "0"
                        xlsObject.Range("H" & iRowFill).Value = DT(iRow)("RuleMax").ToString()
                        xlsObject.Range("I" & iRowFill).Value = DT(iRow)("OrderQty").ToString()
                        xlsObject.Range("K" & iRowFill).Value = DT(iRow)("Quantity").ToString()
                        iRowFill = iRowFill + 1
                    End If
                Next
            End If

            ' Excel is shown only after every cell is filled. The Catch block relies on this to
            ' tell a half-built hidden workbook from one already handed to the user.
            xlsObject.Visible = True
            xlsObject.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        Catch ex As Exception
            ' Only a still-hidden instance is quit and released. Once visible, the user owns the
            ' Excel window.
            If xlsObject IsNot Nothing AndAlso Not xlsObject.Visible Then
                xlsObject.DisplayAlerts = False
                xlsObject.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsObject)
                xlsObject = Nothing
            End If
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStock.Click
        Try
            ' The stock list is reloaded on every click before the popup opens. ShowPopup is
            ' called late-bound on sender.
            CmbStockLoad()
            sender.ShowPopup()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When a broker is entered, each fund in DT must have a broker record for that broker on the
    ''' stock's exchange. The first failure names the fund, returns focus and exits before any row
    ''' is changed. Empty broker text does nothing.
    ''' </summary>
    Private Sub CmbBroker_Validated(sender As Object, e As EventArgs) Handles CmbBroker.Validated
        Try
            If CmbBroker.Text <> "" Then
                Dim dtFoEQuityBroker As New RS_SDFEquity.dsSDFEquity.FoEqtBrokerPdfDataTable
                For Each drow In DT.Rows
                    ' The exchange lookup runs again for each row, with the same stock each time.
                    If FendarenServices.SDFEquityService.GetEQTBrokerByCPFundExchange(CmbBroker.Text, drow("qFundCode").ToString, FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text, "")).Rows.Count <= 0 Then
                        XtraMessageBox.Show(MYLanguage.Str_InvalidBroker + " for Fund: " + drow("qFundCode").ToString, MYLanguage.Str_InvalidBroker, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CmbBroker.Focus()
                        Exit Sub
                    End If
                Next

                Dim dtRow As DataRow
                ' This runs only when every fund has passed, so DT never ends up with a mix of old
                ' and new counterparties.
                For Each dtRow In DT.Rows
                    dtRow("qCPCode") = CmbBroker.Text
                Next

                TxtCPName.Text = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", CmbBroker.Text, "")

                ' Runs after the counterparty is stamped on the rows and the counterparty name is
                ' filled in.
                ValidateTranPrice(False, "")

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtTotalUnitDone_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTotalUnitDone.EditValueChanged
        Try
            If TxtTotalUnitDone.Text.Length <> 0 Then
                ' Formats to two decimals with digit grouping. Setting Text raises this event
                ' again, and the second pass formats the already formatted value.
                TxtTotalUnitDone.Text = FormatNumber(TxtTotalUnitDone.Text, 2, TriState.True, TriState.UseDefault, TriState.True)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtFinalPrice_EditValueChanged(sender As Object, e As EventArgs) Handles TxtFinalPrice.EditValueChanged
        Try
            ' Formats to eight decimals only when the field has lost focus and holds a number, so
            ' typing is not reformatted midway.
            If TxtFinalPrice.Text.Length <> 0 AndAlso Not TxtFinalPrice.ContainsFocus AndAlso IsNumeric(TxtFinalPrice.Text) Then
                TxtFinalPrice.Text = FormatNumber(TxtFinalPrice.Text, 8, TriState.True, TriState.True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub DtTradeDate_Validated(sender As Object, e As EventArgs) Handles DtTradeDate.Validated
        Try
            Dim strSettleLeg As Integer = 0
            ' The settlement leg comes from the exchange of the selected stock and is converted to
            ' Integer on assignment.
            strSettleLeg = FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStock.Text, ""), "")
            ' The settlement date is the trade date moved by the settlement leg in working days of
            ' the current company's country.
            DtSettleDate.DateTime = FendarenServices.UtilityService.GetWorkDay(DtTradeDate.DateTime, strSettleLeg, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        Try
            ' Only a double-click in the RuleMax column opens limit details. Other columns are
            ' ignored.
            If GridView.FocusedColumn.FieldName = "RuleMax" Then
                Dim FormLimitDetails As New FormLimitDetails
                ' "Buy" maps to "B", and any other value maps to "S".
                Dim strBuySell As String = IIf(m_sBuySell = "Buy", "B", "S")
                ' The focused row is read through the view, so the fund matches after sorting or
                ' filtering.
                FormLimitDetails.Set_Parameters(GridView.GetDataRow(GridView.FocusedRowHandle)("qFundCode").ToString, CmbStock.EditValue.ToString, strBuySell, "O", FendarenServices.RadarStockService.GetSettlementLength(CmbStock.EditValue.ToString), 1, TxtFinalPrice.EditValue)
                ' Shown modally, so the control waits until the dialog closes.
                FormLimitDetails.ShowDialog()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnMoreDetails_Click(sender As Object, e As EventArgs) Handles BtnMoreDetails.Click
        Try
            Dim FormStockDetails As New FormStockDetails
            ' The stock details dialog is opened modally for the stock currently selected in
            ' CmbStock.
            FormStockDetails.Set_Stock(CmbStock.Text)
            FormStockDetails.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
