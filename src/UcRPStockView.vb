' For one security picked from a lookup, this control shows which funds hold it: per-fund units,
' values, costs, unrealised gain or loss and share of NAV, plus a short price-history chart and an
' Excel export. The product type passed to Set_ProductType decides which source fills the lookup,
' whether equity or bond tables are loaded, which grid columns show and which sheet layout is
' written. Picking a code fires EditValueChanged, which fetches the master rows, appends one row
' per front-office position, derives the NAV-based figures and totals, and binds the grid.
' BtnExcel_Click then reads the same two table fields, so it has rows to export only after a
' selection has filled them.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports FendarenServiceRef.FendarenServices
Imports FendarenMultilingual.clsMP_FN
Imports DevExpress.XtraCharts
Imports FendarenMultilingual

''' <summary>
''' Holds the per-stock view state in three fields: the product type and the two result tables. The
''' lookup handlers and the export button all read these fields.
''' </summary>
Public Class UcRPStockView

    ''' <summary>
    ''' Puts localised text on labels, grid column captions, group titles and tooltips. It needs the
    ''' designer controls to exist already, which is why the constructor calls it only after
    ''' InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        Try
            ' Label Controls
            LblTotalUnits.Text = MYLanguage.Lbl_TotalUnits
            LblTotalMV.Text = MYLanguage.Lbl_TotalMV
            LblStockCode.Text = MYLanguage.Lbl_StockCode
            LblStockName.Text = MYLanguage.Lbl_StockName

            GvColFundName.Caption = MYLanguage.Col_FundName
            GvColFundCode.Caption = MYLanguage.Col_FundCode
            GvColFundCurrency.Caption = MYLanguage.Col_CCY
            ' The literal suffix is added after the localised text, so every language shows the
            ' same " (FC)" marker.
            GvColFundNAV.Caption = MYLanguage.Col_FundNAV + " (FC)"
            GvColUnits.Caption = MYLanguage.Col_Unit
            GvColSBLUnit.Caption = MYLanguage.Col_LendingOut
            GvColMarketPrice.Caption = MYLanguage.Col_MarketPrice
            GvColAvgCostSC.Caption = MYLanguage.Col_AvgCostSC
            GvColAvgCost.Caption = MYLanguage.Col_AvgCost
            GvColMVSC.Caption = MYLanguage.Col_MarketValueSC
            GvColMVFC.Caption = MYLanguage.Col_MarketValueFC
            GvColCostSC.Caption = MYLanguage.Col_CostSC
            GvColCostFC.Caption = MYLanguage.Col_CostFC
            GvColMVP.Caption = MYLanguage.Col_PercOfNAV
            GvColUnGnL.Caption = MYLanguage.Col_UnGnL
            GvColUnGnLP.Caption = MYLanguage.Col_UnGnLPerc
            GvColTenor.Caption = MYLanguage.Col_Tenor3
            GvColPVBP.Caption = MYLanguage.Col_PVBP
            GvColValueYTM.Caption = MYLanguage.Col_ValueYTM & " (%)"
            GvColPurchaseYTM.Caption = MYLanguage.Col_PurchaseYTM

            ' The accrued column's caption depends on a company-level flag read once here. The
            ' column's data field stays the same; only its heading changes.
            If (UtilityService.GetCompanySetting("CoIslamicFlag")) Then
                GvColAccruedInterest.Caption = MYLanguage.Col_AccruedProfit
            Else
                GvColAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
            End If

            ' Group / Tab Titles
            GrpStock.Text = MYLanguage.Hdr_StockInformation
            GrpChart.Text = MYLanguage.Hdr_PriceHistory
            BtnExcel.Text = MYLanguage.Btn_ExportToExcel
            GrpFund.Text = MYLanguage.Hdr_ListOfHoldings

            ' SuperTips
            CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_Stock)
            BtnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)

        Catch ex As Exception
            ' HandleException decides whether the error is rethrown. When it returns False the
            ' error is absorbed and the control keeps whatever text was set before the failure.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Product type code. Only "EQT" and "BND" get their own branches below, and any other value
    ''' falls to the generic lookup source. It stays Nothing until Set_ProductType is called.
    ''' </summary>
    Private m_sProductType As String
    ''' <summary>
    ''' Created empty so that BtnExcel_Click can check Rows.Count before any stock is chosen.
    ''' EditValueChanged replaces it with the table returned by the equity service.
    ''' </summary>
    Private DTMstStockView As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.BoAAAPositionMstHstSelectByStockViewDataTable
    ''' <summary>
    ''' The bond counterpart of DTMstStockView. It also starts empty and is replaced on each bond
    ''' selection.
    ''' </summary>
    Private DTMstBNDStockView As New FendarenServiceRef.RS_RadarBond.DsProBndBo.sp_GetBndMstStockViewDataTable
    ''' <summary>
    ''' Excel instance created in BtnExcel_Click. It is kept as a field so that CloseExcelApp can
    ''' release it from the error path.
    ''' </summary>
    Private xlApp As Microsoft.Office.Interop.Excel.Application

    ''' <summary>
    ''' Wires the stock lookup's events by hand instead of with Handles, so that the same three
    ''' handlers can serve any lookup passed as sender.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()

        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin


    End Sub

    ''' <summary>
    ''' Must be called before the user opens the lookup or picks a code, because LoadCMB and
    ''' EditValueChanged both branch on this value.
    ''' </summary>
    Public Sub Set_ProductType(ByVal v_sProductType As String)
        m_sProductType = v_sProductType
    End Sub

    ''' <summary>
    ''' Fills a lookup with candidate stock codes, filtered by v_sKey when one is given. The lookup
    ''' is matched by its control name in upper case, so a renamed control would silently load
    ''' nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBSTOCKCODE"
                    ' Equity and generic types delegate to QuickCMBLoad with a source key. Only
                    ' the bond type builds its list and columns here.
                    If m_sProductType = "EQT" Then
                        QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    ElseIf m_sProductType = "BND" Then

                        ' Wraps the typed text for a contains-style match. For example, "AB"
                        ' becomes "%AB%", and a Nothing key yields "%%", which matches every code.
                        Dim strKeyLike As String = "%" & v_sKey & "%"
                        Dim DTData As New FendarenServiceRef.RS_UtilityService.dsSDFCommon.StockViewDropListDataTable

                        ' The dropdown is limited to the business date returned by GetBoBizDate(0,
                        ' -1), the same date used for the grid data in EditValueChanged.
                        DTData = UtilityService.StockViewDropdownList(m_sProductType, strKeyLike, UtilityService.GetBoBizDate(0, -1))

                        ' The columns are cleared before they are added, because this runs on
                        ' every glyph press and every typed value; without the clear, the columns
                        ' would pile up.
                        CmbStockCode.Properties.Columns.Clear()
                        CmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_StockCode))
                        CmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Col_StockName))

                        ' The display and value members are both the stock code, so EditValue
                        ' holds exactly the code that the later service calls receive.
                        CmbStockCode.Properties.DisplayMember = "qStockCode"
                        CmbStockCode.Properties.ValueMember = "qStockCode"
                        CmbStockCode.Properties.DataSource = DTData

                        ' The bond branch opens the popup itself. The callers also call ShowPopup,
                        ' so it is requested twice on this path.
                        CmbStockCode.ShowPopup()
                    Else
                        QuickCMBLoad("STOCKSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Handles the lookup's side buttons: the dropdown glyph reloads the unfiltered list, and the
    ''' delete button clears the selection.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The sender is late-bound as Object, so LoadCMB and ShowPopup are resolved at run
            ' time against the LookUpEdit that raised the event.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCMB(sender, Nothing)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text does not match an existing entry. It reloads the list filtered by that
    ''' text and reopens the popup, so the user can choose from the matches.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' When the text is empty, nothing is reloaded and the list stays as it was.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Marking the spin as handled stops the arrow keys and mouse wheel from stepping through
    ''' codes. A value change would trigger the full reload in EditValueChanged.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Exports the header figures and the grid rows of the current product type into a template
    ''' workbook, opened visibly in Excel for the user.
    ''' </summary>
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Dim strRptTemplate As String
        Dim strTargetPath As String
        Try
            ' No stock chosen means there is no header to write. Exit happens before Excel is
            ' started.
            If CmbStockCode.EditValue Is Nothing Then
                MessageBox.Show(MYLanguage.Stc_SelectStockCode, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Either table having rows is enough to proceed. The product-type checks further down
            ' decide which table is actually written.
            If DTMstStockView.Rows.Count > 0 Or DTMstBNDStockView.Rows.Count > 0 Then


                strRptTemplate = getLocalReportDirectory()
                ' The template is fetched by file name, then opened from the local report
                ' directory under that same name.
                DownloadExcelFileFromServerFolder("Radar_Stock_StockView.xls")

                ' Excel is started before the file access check. When the check fails, the sub
                ' exits with this instance still assigned to xlApp.
                xlApp = New Microsoft.Office.Interop.Excel.Application

                strTargetPath = strRptTemplate & "\Radar_Stock_StockView.xls"


                Dim sAccessError As String = ""
                ' CheckFileAccess is asked for read access ("R"), and sAccessError is shown to the
                ' user when the check fails.
                If CheckFileAccess(strTargetPath, "R", sAccessError) = False Then
                    MessageBox.Show(sAccessError, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                xlApp.Visible = True
                xlApp.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized

                ' The workbook is opened after the window is made visible, so the user watches it
                ' being filled.
                xlApp.Workbooks.Open(strTargetPath)

                ' Cells B2, B3, E2 and E3 hold the stock code, the name text and the two totals
                ' shown on screen, copied as already formatted text.
                xlApp.Range("B2").Value = CmbStockCode.EditValue.ToString()
                xlApp.Range("B3").Value = TxtStockName.Text
                xlApp.Range("E2").Value = LblUnits.Text
                xlApp.Range("E3").Value = LblMV.Text
                ' Wipes the template's data area so that rows left from an earlier export never
                ' remain under a shorter list.
                xlApp.Range("A5:W500").ClearContents()

                ' Equity layout: headers go in row 5, columns A to O, and data starts in row 6.
                If m_sProductType = "EQT" Then
                    If DTMstStockView.Rows.Count > 0 Then

                        Dim intRowCount As Integer
                        ' intRowCount starts at the first data row, and the header row is written
                        ' at intRowCount - 1.
                        intRowCount = 6

                        xlApp.Range("A" & intRowCount - 1).Value = "Fund Name"
                        xlApp.Range("B" & intRowCount - 1).Value = "Fund Code"
                        xlApp.Range("C" & intRowCount - 1).Value = "CCY"
                        xlApp.Range("D" & intRowCount - 1).Value = "Fund NAV (FC)"
                        xlApp.Range("E" & intRowCount - 1).Value = "Unit"
                        xlApp.Range("F" & intRowCount - 1).Value = "Market Price (SC)"
                        xlApp.Range("G" & intRowCount - 1).Value = "Avg Cost (SC)"
                        xlApp.Range("H" & intRowCount - 1).Value = "Avg Cost (FC)"
                        xlApp.Range("I" & intRowCount - 1).Value = "Market Value (SC)"
                        xlApp.Range("J" & intRowCount - 1).Value = "Market Value (FC)"
                        xlApp.Range("K" & intRowCount - 1).Value = "Cost (SC)"
                        xlApp.Range("L" & intRowCount - 1).Value = "Cost (FC)"
                        xlApp.Range("M" & intRowCount - 1).Value = "% Of NAV"
                        xlApp.Range("N" & intRowCount - 1).Value = "UnGnL (FC)"
                        xlApp.Range("O" & intRowCount - 1).Value = "UnGnL %"

                        ' One sheet row per table row, in table order. Each value goes in through
                        ' ToString, so cells receive text, and a DBNull becomes an empty cell.
                        For i = 0 To DTMstStockView.Rows.Count - 1

                            xlApp.Range("A" & intRowCount).Value = DTMstStockView.Rows(i).Item("FundName").ToString
                            xlApp.Range("B" & intRowCount).Value = DTMstStockView.Rows(i).Item("qFundCode").ToString
                            xlApp.Range("C" & intRowCount).Value = DTMstStockView.Rows(i).Item("FundCurrency").ToString
                            xlApp.Range("D" & intRowCount).Value = DTMstStockView.Rows(i).Item("NAV").ToString
                            xlApp.Range("E" & intRowCount).Value = DTMstStockView.Rows(i).Item("UnitFaceValue").ToString
                            xlApp.Range("F" & intRowCount).Value = DTMstStockView.Rows(i).Item("PriceCurr").ToString
                            xlApp.Range("G" & intRowCount).Value = DTMstStockView.Rows(i).Item("AveragePriceSC").ToString
                            xlApp.Range("H" & intRowCount).Value = DTMstStockView.Rows(i).Item("AvgCost").ToString
                            xlApp.Range("I" & intRowCount).Value = DTMstStockView.Rows(i).Item("MarketValueSC").ToString
                            xlApp.Range("J" & intRowCount).Value = DTMstStockView.Rows(i).Item("MarketValueFC").ToString
                            xlApp.Range("K" & intRowCount).Value = DTMstStockView.Rows(i).Item("CostSC").ToString
                            xlApp.Range("L" & intRowCount).Value = DTMstStockView.Rows(i).Item("CostFC").ToString
                            xlApp.Range("M" & intRowCount).Value = DTMstStockView.Rows(i).Item("MVP").ToString
                            xlApp.Range("N" & intRowCount).Value = DTMstStockView.Rows(i).Item("UnGnL").ToString
                            xlApp.Range("O" & intRowCount).Value = DTMstStockView.Rows(i).Item("UnGnLP").ToString

                            intRowCount = intRowCount + 1
                        Next

                    End If
                End If


                If m_sProductType = "BND" Then
                    If DTMstBNDStockView.Rows.Count > 0 Then

                        Dim intRowCount As Integer
                        intRowCount = 6

                        xlApp.Range("A" & intRowCount - 1).Value = "Fund Name"
                        xlApp.Range("B" & intRowCount - 1).Value = "Fund Code"
                        xlApp.Range("C" & intRowCount - 1).Value = "Fund Currency"
                        xlApp.Range("D" & intRowCount - 1).Value = "Fund NAV"
                        xlApp.Range("E" & intRowCount - 1).Value = "Units"
                        xlApp.Range("F" & intRowCount - 1).Value = "Market Price (SC)"
                        xlApp.Range("G" & intRowCount - 1).Value = "Cost + Amort/Accre"
                        xlApp.Range("H" & intRowCount - 1).Value = "Market Value (SC)"
                        xlApp.Range("I" & intRowCount - 1).Value = "Clean Market Value"

                        xlApp.Range("J" & intRowCount - 1).Value = "Cost (SC)"
                        xlApp.Range("K" & intRowCount - 1).Value = "Cost (FC)"
                        xlApp.Range("L" & intRowCount - 1).Value = "% Of NAV"
                        xlApp.Range("M" & intRowCount - 1).Value = "UnGnL (FC)"
                        xlApp.Range("N" & intRowCount - 1).Value = "UnGnL %"
                        xlApp.Range("O" & intRowCount - 1).Value = "Tenor"
                        xlApp.Range("P" & intRowCount - 1).Value = "PVBP"
                        xlApp.Range("Q" & intRowCount - 1).Value = "Value YTM %"
                        xlApp.Range("R" & intRowCount - 1).Value = "Purchase YTM %"
                        xlApp.Range("S" & intRowCount - 1).Value = "Accrued Interest"

                        ' Same row walk as the equity branch, with Price used in place of
                        ' PriceCurr and the bond analytics in columns O to S.
                        For i = 0 To DTMstBNDStockView.Rows.Count - 1

                            xlApp.Range("A" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("FundName").ToString
                            xlApp.Range("B" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("qFundCode").ToString
                            xlApp.Range("C" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("FundCurrency").ToString
                            xlApp.Range("D" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("NAV").ToString
                            xlApp.Range("E" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("UnitFaceValue").ToString
                            xlApp.Range("F" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("Price").ToString
                            xlApp.Range("G" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("AvgCost").ToString
                            xlApp.Range("H" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("MarketValueSC").ToString
                            xlApp.Range("I" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("MarketValueFC").ToString

                            xlApp.Range("J" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("CostSC").ToString
                            xlApp.Range("K" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("CostFC").ToString
                            xlApp.Range("L" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("MVP").ToString
                            xlApp.Range("M" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("UnGnL").ToString
                            xlApp.Range("N" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("UnGnLP").ToString
                            xlApp.Range("O" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("Tenor").ToString
                            xlApp.Range("P" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("PVBP").ToString
                            xlApp.Range("Q" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("ValueYTM").ToString
                            xlApp.Range("R" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("PurchaseYTM").ToString
                            xlApp.Range("S" & intRowCount).Value = DTMstBNDStockView.Rows(i).Item("AccruedInterest").ToString

                            intRowCount = intRowCount + 1
                        Next

                    End If
                End If

                ' Auto-fits columns A to S, which covers both the 15-column equity layout and the
                ' 19-column bond layout.
                xlApp.Range("A1:S1").EntireColumn.AutoFit()
            Else
                ' Reached only when both tables are empty, so Excel is never started on this path.
                MessageBox.Show(MYLanguage.Str_NoRecordToExport, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Catch ex As System.Exception
            ' Excel is shut down only when the policy asks for a rethrow. When the error is
            ' absorbed, the Excel instance is left open.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                CloseExcelApp()
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the holdings grid, the totals and the price chart for the newly chosen code. Every
    ''' service call uses the same business date from GetBoBizDate(0, -1).
    ''' </summary>
    Private Sub CmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStockCode.EditValueChanged
        Dim StartDate As Date
        Dim EndDate As Date
        Dim DTPriceHst As FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
        Try
            ' Clearing with Nothing skips the reload and leaves the previous grid, totals and
            ' chart in place.
            If CmbStockCode.EditValue IsNot Nothing Then

                ' The name box shows the currency and the name joined with " - ", each looked up
                ' by the code text in the security table.
                Dim StrCurrency As String = UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", CmbStockCode.Text, "")

                TxtStockName.Text = StrCurrency & " - " & UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", CmbStockCode.Text, "")

                ' Equity path: back-office master rows from the service, plus one appended row per
                ' front-office position transaction, followed by the derived columns.
                If m_sProductType = "EQT" Then
                    DTMstStockView = RadarStockService.GetMstStockView(CmbStockCode.EditValue.ToString(), UtilityService.GetBoBizDate(0, -1))
                    ' Four derived columns are added to the freshly returned table. They are
                    ' filled in the second loop and feed the grid and the totals.
                    DTMstStockView.Columns.Add(New DataColumn("SBLUnit", GetType(Double)))
                    DTMstStockView.Columns.Add(New DataColumn("NAV", GetType(Double)))
                    DTMstStockView.Columns.Add(New DataColumn("MVP", GetType(Double)))
                    DTMstStockView.Columns.Add(New DataColumn("UnGnLP", GetType(Double)))
                    ' The bond-only analytics columns are hidden for equities.
                    GvColTenor.Visible = False
                    GvColPVBP.Visible = False
                    GvColValueYTM.Visible = False
                    GvColPurchaseYTM.Visible = False
                    GvColAccruedInterest.Visible = False

                    ' Front-office transactions for this stock. Each becomes an extra row in the
                    ' same table, so the grid and the totals include them alongside the master
                    ' rows.
                    Dim DtPositionTranByStock As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable

                    DtPositionTranByStock = RadarStockService.GetFoEqtPositionTrnByStockCode(CmbStockCode.EditValue.ToString)
                    Dim ldec_TotUnit, ldec_TotMV As Double
                    For j As Integer = 0 To DtPositionTranByStock.Rows.Count - 1
                        Dim NewRow As FendarenServiceRef.RS_RadarStock.DsProEqtFo.BoAAAPositionMstHstSelectByStockViewRow = DTMstStockView.NewBoAAAPositionMstHstSelectByStockViewRow()

                        NewRow.FundName = UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", DtPositionTranByStock.Item(j).qFundCode, "")
                        NewRow.FundCurrency = UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", DtPositionTranByStock.Item(j).qFundCode, "")
                        NewRow.qFundCode = DtPositionTranByStock.Item(j).qFundCode
                        ' Average cost in stock currency for this fund and stock on the business
                        ' date. It is converted to fund currency by dividing by ExchgRateSF and
                        ' rounding to 4 places. For example, 3.0 at a rate of 1.5 gives AvgCost
                        ' 2.0000.
                        Dim dblAvgCost As Double = RadarStockService.GetAvgCostSCByDateFundStock(UtilityService.GetBoBizDate(0, -1), DtPositionTranByStock.Item(j).qFundCode, CmbStockCode.EditValue.ToString)
                        NewRow.AvgCost = Math.Round(dblAvgCost / DtPositionTranByStock(j).ExchgRateSF, 4)
                        NewRow.AveragePriceSC = dblAvgCost
                        ' The allocated quantity and price are used once there is an allocation
                        ' (AlloQty > 0); otherwise the ordered quantity and price are used.
                        If DtPositionTranByStock(j).AlloQty > 0 Then
                            NewRow.UnitFaceValue = DtPositionTranByStock(j).AlloQty
                            NewRow.PriceCurr = DtPositionTranByStock(j).AlloPrice
                        Else
                            NewRow.UnitFaceValue = DtPositionTranByStock(j).OrderQty
                            NewRow.PriceCurr = DtPositionTranByStock(j).OrderPrice
                        End If

                        ' For "SS" transactions the units are negated, so every value derived from
                        ' them is negative. For example, 1000 units at PriceCurr 2.5 give
                        ' MarketValueSC -2500, and at ExchgRateSF 2 give MarketValueFC -1250. Cost
                        ' in this branch uses the average cost.
                        If DtPositionTranByStock.Item(j).qTrnCode = "SS" Then
                            NewRow.UnitFaceValue = NewRow.UnitFaceValue * -1
                            NewRow.MarketValueSC = Math.Round((CDbl(NewRow.UnitFaceValue) * NewRow.PriceCurr), 2)
                            NewRow.MarketValueFC = Math.Round((CDbl(NewRow.MarketValueSC) / DtPositionTranByStock(j).ExchgRateSF), 2)
                            NewRow.CostSC = Math.Round((CDbl(NewRow.UnitFaceValue) * dblAvgCost), 2)
                            NewRow.CostFC = Math.Round((CDbl(NewRow.CostSC) / DtPositionTranByStock(j).ExchgRateSF), 2)
                        Else
                            NewRow.MarketValueSC = Math.Round((CDbl(NewRow.UnitFaceValue) * NewRow.PriceCurr), 2)
                            NewRow.MarketValueFC = Math.Round((CDbl(NewRow.MarketValueSC) / DtPositionTranByStock(j).ExchgRateSF), 2)
                            NewRow.CostSC = Math.Round((CDbl(NewRow.UnitFaceValue) * NewRow.PriceCurr), 2)
                            NewRow.CostFC = Math.Round((CDbl(NewRow.CostSC) / DtPositionTranByStock(j).ExchgRateSF), 2)
                        End If

                        ' Absolute values are taken so that negated rows compare by size. For
                        ' example, MarketValueFC -1250 and CostFC -1200 give UnGnL 50.
                        NewRow.UnGnL = Math.Abs(NewRow.MarketValueFC) - Math.Abs(NewRow.CostFC)
                        ' TTrade = 1 marks appended front-office rows. The SBLUnit rule below uses
                        ' this marker to tell them apart from master rows.
                        NewRow.TTrade = 1

                        DTMstStockView.Rows.Add(NewRow)
                    Next j

                    ' The second pass covers every row, the master rows and the appended ones, and
                    ' fills NAV, MVP, SBLUnit and UnGnLP.
                    For l As Integer = 0 To DTMstStockView.Rows.Count - 1
                        Dim dtNav As New FendarenServiceRef.RS_RadarStock.DsProGenBo.BoAAANavTwrrHstDataTable
                        ' The fund's NAV for the business date. When the fund has no NAV row, the
                        ' value is 0, which forces MVP to 0 below.
                        dtNav = RadarStockService.GetNAVTWRRByFundDate(UtilityService.GetBoBizDate(0, -1), DTMstStockView(l).qFundCode)
                        If dtNav.Rows.Count > 0 Then
                            DTMstStockView.Rows(l).Item("NAV") = dtNav(0).NAV
                        Else
                            DTMstStockView.Rows(l).Item("NAV") = 0
                        End If
                        ' MVP is MarketValueFC as a percentage of NAV, rounded to 2 places away
                        ' from zero. For example, 5000 against NAV 100000 gives 5.00. IIf
                        ' evaluates both branches, so the division also runs when NAV is 0; with
                        ' Double it yields infinity instead of an error, and that result is
                        ' discarded.
                        DTMstStockView.Rows(l).Item("MVP") = IIf(DTMstStockView.Rows(l).Item("NAV") = 0, 0, Math.Round((DTMstStockView(l).MarketValueFC * DTMstStockView.Rows(l).Item("NAV") ^ -1) * 100, 2, MidpointRounding.AwayFromZero))
                        ' Only rows with TTrade = 0 take the fund's total lent units, and all
                        ' others get 0. IIf evaluates both arguments, so the service call is made
                        ' for every row whatever its TTrade.
                        DTMstStockView.Rows(l).Item("SBLUnit") = IIf(DTMstStockView.Rows(l).Item("TTrade") = 0, TransactionService.GetTotalSBLUnitByFundByStock(DTMstStockView(l).qFundCode, CmbStockCode.Text), 0)
                        ' UnGnLP is UnGnL over the absolute CostFC, times 100, rounded to 2
                        ' places. When CostFC is negative, UnGnL is taken as absolute as well. For
                        ' example, UnGnL -10 on CostFC 200 gives -5.00, and on CostFC -200 gives
                        ' 5.00. A zero cost gives 0.
                        DTMstStockView.Rows(l).Item("UnGnLP") = IIf(DTMstStockView.Rows(l).Item("CostFC") = 0, 0, IIf(DTMstStockView.Rows(l).Item("CostFC") < 0, Math.Round(Math.Abs(DTMstStockView(l).UnGnL) * Math.Abs(DTMstStockView(l).CostFC) ^ -1 * 100, 2, MidpointRounding.AwayFromZero), Math.Round(DTMstStockView(l).UnGnL * Math.Abs(DTMstStockView(l).CostFC) ^ -1 * 100, 2, MidpointRounding.AwayFromZero)))

                    Next

                    ' Compute returns DBNull when the table has no rows, so each total falls back
                    ' to 0. Negative rows reduce the sums.
                    ldec_TotUnit = IIf(IsDBNull(DTMstStockView.Compute("SUM(UnitFaceValue)", "")), 0, DTMstStockView.Compute("SUM(UnitFaceValue)", ""))
                    ldec_TotMV = IIf(IsDBNull(DTMstStockView.Compute("SUM(MarketValueFC)", "")), 0, DTMstStockView.Compute("SUM(MarketValueFC)", ""))
                    Dim dr As Double = IIf(IsDBNull(DTMstStockView.Compute("SUM(SBLUnit)", "")), 0, DTMstStockView.Compute("SUM(SBLUnit)", ""))
                    LblUnits.Text = FormatNumber(ldec_TotUnit, 2, TriState.False, TriState.UseDefault, TriState.True)
                    LblMV.Text = FormatNumber(ldec_TotMV, 2, TriState.False, TriState.UseDefault, TriState.True)

                    ' The lent-out column appears only when some fund has lent units, and it is
                    ' then placed at visible position 4.
                    If dr = 0 Then
                        GvColSBLUnit.Visible = False
                    Else
                        GvColSBLUnit.Visible = True
                        GridView.Columns.Item("SBLUnit").VisibleIndex = 4
                    End If

                    ' Nulling the source first makes the grid rebind to the new table and its
                    ' added columns, not keep the old binding.
                    GridFund.DataSource = Nothing
                    GridFund.DataSource = DTMstStockView

                    GridView.BestFitColumns()
                End If

                ' Bond path: service master rows plus one row per front-office bond position, then
                ' the NAV-based percentages. No lent-out column is used here.
                If m_sProductType = "BND" Then

                    DTMstBNDStockView = RadarBondService.GetBondMstStockView(CmbStockCode.EditValue.ToString(), UtilityService.GetBoBizDate(0, -1), m_sProductType)
                    ' Only three derived columns are added for bonds. There is no SBLUnit here,
                    ' and its grid column is hidden below.
                    DTMstBNDStockView.Columns.Add(New DataColumn("NAV", GetType(Double)))
                    DTMstBNDStockView.Columns.Add(New DataColumn("MVP", GetType(Double)))
                    DTMstBNDStockView.Columns.Add(New DataColumn("UnGnLP", GetType(Double)))

                    ' Grid columns are re-captioned and re-pointed for bonds. The market price
                    ' column reads the "Price" field of the bond table.
                    GvColMVFC.Caption = MYLanguage.Col_CleanMarketValue
                    GvColAvgCost.Caption = MYLanguage.Col_BndCost
                    GvColMarketPrice.FieldName = "Price"
                    GvColAvgCost.DisplayFormat.FormatString = "n"
                    GvColSBLUnit.Visible = False
                    GvColAvgCostSC.Visible = False

                    Dim DTBondPosition As New FendarenServiceRef.RS_RadarBond.dsProBndFo.FoBndStockViewDataTable
                    ' Front-office bond positions for this code. Each becomes one extra row in the
                    ' bond table.
                    DTBondPosition = RadarBondService.GetFoBondStockView(CmbStockCode.EditValue.ToString())
                    Dim ldec_TotUnitFMV, ldec_TotMVFMV As Double
                    For j As Integer = 0 To DTBondPosition.Rows.Count - 1
                        Dim NewRow As FendarenServiceRef.RS_RadarBond.DsProBndBo.sp_GetBndMstStockViewRow = DTMstBNDStockView.Newsp_GetBndMstStockViewRow()

                        NewRow.FundName = UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", DTBondPosition.Item(j).qFundCode, "")
                        NewRow.FundCurrency = UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", DTBondPosition.Item(j).qFundCode, "")
                        NewRow.qFundCode = DTBondPosition.Item(j).qFundCode
                        NewRow.PurchaseYTM = DTBondPosition.Item(j).Yield
                        ' Appended rows get fixed ValueYTM and PurchaseDate values, while yield,
                        ' accrued interest, face value and the analytics come from the position.
                        NewRow.ValueYTM = "0.0"
                        NewRow.AccruedInterest = DTBondPosition.Item(j).AccInt
                        NewRow.PurchaseDate = "1-1-3000"

                        NewRow.UnitFaceValue = DTBondPosition.Item(j).FaceValue

                        ' Market value and cost of an appended row both come from Cost. For
                        ' example, Cost 10000 at ExchgRateSF 4 gives MarketValueFC and CostFC of
                        ' 2500 each.
                        NewRow.MarketValueSC = Convert.ToDouble(DTBondPosition.Item(j).Cost)
                        NewRow.MarketValueFC = Convert.ToDouble(DTBondPosition.Item(j).Cost) / DTBondPosition.Item(j).ExchgRateSF
                        NewRow.CostFC = Convert.ToDouble(DTBondPosition.Item(j).Cost) / DTBondPosition.Item(j).ExchgRateSF
                        NewRow.CostSC = DTBondPosition.Item(j).Cost
                        NewRow.AvgCost = Convert.ToDouble(DTBondPosition.Item(j).Cost) / DTBondPosition.Item(j).ExchgRateSF
                        NewRow.AvgCostSC = NewRow.AvgCost
                        NewRow.Price = DTBondPosition.Item(j).Price
                        ' Because market value equals cost for these rows, their UnGnL is 0, and
                        ' so is their UnGnLP.
                        NewRow.UnGnL = NewRow.MarketValueFC - NewRow.CostFC
                        NewRow.TTrade = 1
                        NewRow.MaturityDate = DTBondPosition.Item(j).MaturityDate
                        NewRow.Tenor = DTBondPosition.Item(j).Tenor
                        NewRow.PVBP = DTBondPosition.Item(j).PVBP

                        DTMstBNDStockView.Rows.Add(NewRow)
                    Next j

                    ' Same NAV lookup and MVP formula as the equity path, applied to every bond
                    ' row.
                    For l As Integer = 0 To DTMstBNDStockView.Rows.Count - 1
                        Dim dtNav As New FendarenServiceRef.RS_RadarStock.DsProGenBo.BoAAANavTwrrHstDataTable
                        dtNav = RadarStockService.GetNAVTWRRByFundDate(UtilityService.GetBoBizDate(0, -1), DTMstBNDStockView(l).qFundCode)
                        If dtNav.Rows.Count > 0 Then
                            DTMstBNDStockView.Rows(l).Item("NAV") = dtNav(0).NAV
                        Else
                            DTMstBNDStockView.Rows(l).Item("NAV") = 0
                        End If

                        ' MVP worked the same way: for example, MarketValueFC 2500 against NAV
                        ' 50000 gives 5.00.
                        DTMstBNDStockView.Rows(l).Item("MVP") = IIf(DTMstBNDStockView.Rows(l).Item("NAV") = 0, 0, Math.Round((DTMstBNDStockView(l).MarketValueFC * DTMstBNDStockView.Rows(l).Item("NAV") ^ -1) * 100, 2, MidpointRounding.AwayFromZero))
                        ' For positive cost, UnGnLP divides UnGnL by CostFC itself; for negative
                        ' cost, both are taken as absolute. For example, UnGnL 50 on CostFC 1000
                        ' gives 5.00.
                        DTMstBNDStockView.Rows(l).Item("UnGnLP") = IIf(DTMstBNDStockView(l).CostFC = 0, 0, IIf(DTMstBNDStockView(l).CostFC < 0, Math.Round(Math.Abs(DTMstBNDStockView(l).UnGnL) * Math.Abs(DTMstBNDStockView(l).CostFC) ^ -1 * 100, 2, MidpointRounding.AwayFromZero), Math.Round(DTMstBNDStockView(l).UnGnL * DTMstBNDStockView(l).CostFC ^ -1 * 100, 2, MidpointRounding.AwayFromZero)))
                    Next
                    ' Bond totals use the same DBNull-to-0 fallback for an empty table. The units
                    ' total sums face values.
                    ldec_TotUnitFMV = IIf(IsDBNull(DTMstBNDStockView.Compute("SUM(UnitFaceValue)", "")), 0, DTMstBNDStockView.Compute("SUM(UnitFaceValue)", ""))
                    ldec_TotMVFMV = IIf(IsDBNull(DTMstBNDStockView.Compute("SUM(MarketValueFC)", "")), 0, DTMstBNDStockView.Compute("SUM(MarketValueFC)", ""))
                    LblUnits.Text = FormatNumber(ldec_TotUnitFMV, 2, TriState.False, TriState.UseDefault, TriState.True)
                    LblMV.Text = FormatNumber(ldec_TotMVFMV, 2, TriState.False, TriState.UseDefault, TriState.True)

                    GridFund.DataSource = Nothing
                    GridFund.DataSource = DTMstBNDStockView

                    GridView.BestFitColumns()
                End If

                ' The price chart covers the 15 calendar days up to and including the business
                ' date used for the grid.
                EndDate = UtilityService.GetBoBizDate(0, -1)
                StartDate = EndDate.AddDays(-15)
                DTPriceHst = New FendarenServiceRef.RS_SDFRateRef.dsSDFRateRef.aaAAAPriceSdfDataTable
                ' The chart is bound straight to the returned table. Its series mapping is defined
                ' on the chart control itself.
                DTPriceHst = SDFRateRefService.GetPriceChartDataByStockDateRange(CmbStockCode.Text, 1, StartDate, EndDate)
                ChartPrice.DataSource = DTPriceHst

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Releases the Excel COM reference held in xlApp. After this, xlApp can no longer be used to
    ''' reach Excel.
    ''' </summary>
    Private Sub CloseExcelApp()
        ' Collecting and waiting for finalizers first lets COM wrappers of ranges and workbooks
        ' created during the export release their references before the application object is
        ' freed.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' ReleaseComObject drops one reference count, and FinalReleaseComObject then drops any
        ' that remain on the same wrapper.
        Runtime.InteropServices.Marshal.ReleaseComObject(xlApp)
        Runtime.InteropServices.Marshal.FinalReleaseComObject(xlApp)

    End Sub


End Class
