' Lets the user review and save a manual split of selected pool trades across sub-pools, using a
' spreadsheet laid out from a template workbook. Set_Parameter must be called first: it stores the
' trade selection, totals the selected position records, derives an average price and a
' percentage, loads the template and then calls StockCodeChanged, which looks up the stock name
' and runs LoadAllocationData. LoadAllocationData fetches a BUY or SELL listing from the service
' and writes its rows into the active worksheet. Recalculate reruns that load. Overwrite checks
' the sheet's totals against the stored totals, exports the sheet to a DataTable, saves it and
' then marks the selected trades as allocated.
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Export
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports ObreRo.MainMdl
Public Class FormRSPoolAllocationManual
    ''' <summary>
    ''' Stock code for the allocation; it drives the name lookup and the SELL listing, and the save
    ''' sends it to the service.
    ''' </summary>
    Private m_sStockCode As String = ""
    ''' <summary>
    ''' These totals are filled by Set_Parameter from the selected trades and checked against the
    ''' sheet before saving; they stay 0 when no trade rows come back.
    ''' </summary>
    Private m_dTotalUnitDone As Double = 0
    Private m_dTotalExpenses As Double = 0
    Private m_dTotalNetProceed As Double = 0

    ''' <summary>
    ''' The percentage is written into TxtCashPct; the price is the average gross proceed per unit.
    ''' </summary>
    Private m_dPct As Double = 0
    Private m_dPrice As Double = 0
    Private m_sBuySell As String = ""
    Private m_dExchangeRate As Double = 0
    Private m_sSelectedTranList As String = ""

    ''' <summary>
    ''' Only displayed in TxtTotalHoldOrCash; no calculation in this form uses it.
    ''' </summary>
    Private m_dTotalHoldOrCash As Double = 0
    ''' <summary>
    ''' It starts True and is handed to the caller through GetHoldingCheckResult.
    ''' </summary>
    Private m_bTotalHoldingCheck As Boolean = True

    ''' <summary>
    ''' Both sub-pool strings pass unchanged to whichever listing service call runs.
    ''' </summary>
    Private m_sSubPoolList As String = ""
    Private m_sSubPoolAllocation As String = ""
    ''' <summary>
    ''' Stores the inputs, then totals the position records for the selected transaction IDs. It
    ''' loads the template before filling the text boxes because StockCodeChanged, called last, ends
    ''' up writing into the worksheet and reading TxtCashPct.
    ''' </summary>
    Public Sub Set_Parameter(ByVal v_sStockCode As String, ByVal v_sBuySell As String, ByVal v_dExchangeRate As Double, ByVal v_sSelectedTranList As String, ByVal v_dTotalHoldOrCash As Double, ByVal v_sSubPoolList As String, ByVal v_sSubPoolAllocation As String)
        Try
            m_sStockCode = v_sStockCode
            m_sBuySell = v_sBuySell
            m_dExchangeRate = v_dExchangeRate
            m_sSelectedTranList = v_sSelectedTranList
            m_dTotalHoldOrCash = v_dTotalHoldOrCash

            m_sSubPoolList = v_sSubPoolList
            m_sSubPoolAllocation = v_sSubPoolAllocation

            Dim dsFOEquityPosition As FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            dsFOEquityPosition = New FendarenServiceRef.RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable

            dsFOEquityPosition = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtPositionTrnByMultipleStkTrnID(m_sSelectedTranList)

            If dsFOEquityPosition.Rows.Count > 0 Then
                m_dTotalUnitDone = Convert.ToDouble(dsFOEquityPosition.Compute("SUM(AlloQty)", String.Empty))

                ' Expenses add eight fee columns. The average price then divides summed gross
                ' proceed by summed quantity, rounds to 10 places and drops the sign: 10,500 over
                ' 1,000 units gives 10.5.
                m_dTotalExpenses = (Convert.ToDouble(dsFOEquityPosition.Compute("SUM(BrokerageFee)", String.Empty))) + (Convert.ToDouble(dsFOEquityPosition.Compute("SUM(StampDuty)", String.Empty))) + (Convert.ToDouble(dsFOEquityPosition.Compute("SUM(ClearingFee)", String.Empty))) + Convert.ToDouble(dsFOEquityPosition.Compute("SUM(TransactionLevy)", String.Empty)) + Convert.ToDouble(dsFOEquityPosition.Compute("SUM(VAT)", String.Empty)) + Convert.ToDouble(dsFOEquityPosition.Compute("SUM(VATF)", String.Empty)) + Convert.ToDouble(dsFOEquityPosition.Compute("SUM(SalesTax)", String.Empty)) + Convert.ToDouble(dsFOEquityPosition.Compute("SUM(OtherFee)", String.Empty))

                'Unit Done
                m_dPrice = Math.Abs(Math.Round(Convert.ToDouble(dsFOEquityPosition.Compute("SUM(GrossProceed)", String.Empty)) / Convert.ToDouble(dsFOEquityPosition.Compute("SUM(AlloQty)", String.Empty)), 10))

                m_dTotalNetProceed = Math.Abs(Convert.ToDouble(dsFOEquityPosition.Compute("SUM(NetProceed)", String.Empty)))
                ' BUY measures net proceed against available cash, SELL measures units against
                ' holding, both rounded to 6 places before scaling. For example, 25,000 against
                ' 1,000,000 gives 0.025, shown as 2.5. Any other side value leaves the percentage
                ' unchanged.
                Select Case m_sBuySell
                    Case "BUY"
                        m_dPct = (Math.Round(m_dTotalNetProceed / (FendarenServiceRef.FendarenServices.RadarStockService.GetSubPoolFundCashAvailableOrHolding(m_sStockCode, m_sBuySell)), 6)) * 100
                    Case "SELL"
                        m_dPct = (Math.Round(m_dTotalUnitDone / (FendarenServiceRef.FendarenServices.RadarStockService.GetSubPoolFundCashAvailableOrHolding(m_sStockCode, m_sBuySell)), 6)) * 100
                End Select

            End If

            ' The template path is the company setting CrystalReportPath with the workbook file
            ' name appended.
            Dim s_As As String = CStr(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")) & "PoolAllocationTemplate.xlsx"

            Me.SSOrder.LoadDocument(s_As, DocumentFormat.Xlsx)

            Me.TxtTotalHoldOrCash.Text = FormatNumber(m_dTotalHoldOrCash.ToString, 2, TriState.False, , True)
            ' LoadAllocationData sends this box's text to the service, not m_dPct, so every
            ' recalculation uses whatever the box holds.
            Me.TxtCashPct.Text = m_dPct
            Me.TxtStockCode.Text = m_sStockCode
            Me.TxtTotalUnitDone.Text = FormatNumber(m_dTotalUnitDone.ToString, 2, TriState.False, , True)
            Me.TxtTotalExpenses.Text = FormatNumber(m_dTotalExpenses.ToString, 2, TriState.False, , True)
            Me.TxtNetProceed.Text = FormatNumber(m_dTotalNetProceed.ToString, 2, TriState.False, , True)

            StockCodeChanged()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Lets the caller read the holding-check flag after the form closes.
    ''' </summary>
    Public Function GetHoldingCheckResult() As Boolean
        Try
            Return m_bTotalHoldingCheck
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    Private Sub FormRSPoolAllocationManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Does nothing while the stock code box is empty; otherwise it shows the upper-cased name and
    ''' reloads the allocation.
    ''' </summary>
    Private Sub StockCodeChanged()
        Try
            If TxtStockCode.Text.Length > 0 Then
                TxtStockName.Text = (FendarenServiceRef.FendarenServices.UtilityService.GetStockName(TxtStockCode.Text)).ToUpper
                LoadAllocationData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadAllocationData()
        Try
            If TxtStockCode.Text.Length > 0 Then
                If m_sBuySell = "BUY" Then
                    ' Any open wait form is closed before a new one is shown, so only one is on
                    ' screen at a time.
                    SplashScreenManager.CloseForm(False)
                    SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)

                    Dim dsPoolFund As FendarenServiceRef.RS_RadarStock.DsProEqtFo.PoolFundCashAvailable_ListingDataTable
                    dsPoolFund = FendarenServiceRef.FendarenServices.RadarStockService.GetPoolFundCashAvailableListing("CYDATRA", TxtCashPct.Text, m_dTotalUnitDone, m_dPrice, m_dTotalExpenses, m_dExchangeRate, m_dTotalNetProceed, m_sSubPoolList, m_sSubPoolAllocation)

                    SplashScreenManager.CloseForm(False)

                    If dsPoolFund.Rows.Count > 0 Then
                        Dim m_Worksheet As Worksheet
                        m_Worksheet = SSOrder.ActiveWorksheet
                        ' Rows 1 to 3 and the row-4 template are kept; everything from row 5 down
                        ' is wiped. When the listing is empty the template is reloaded instead,
                        ' so no previous rows stay on the sheet.
                        m_Worksheet("A5:L50000").Clear()
                        ' Row 4 is the styled template row. With 3 listing rows, iLine is 7, so
                        ' A4:L6 takes row 4's content and formatting before the data is written
                        ' over it.
                        Dim iLine As Integer = 4 + dsPoolFund.Rows.Count
                        m_Worksheet("A4:L" & CStr(iLine - 1)).CopyFrom(m_Worksheet("A4:L4"), PasteSpecial.All)
                        ' The start index 3 is zero-based, so the import starts at row 4, column
                        ' A, with no header row.
                        m_Worksheet.Import(dsPoolFund, False, 3, 0)
                    Else
                        Me.SSOrder.LoadDocument(CStr(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")) & "PoolAllocationTemplate.xlsx", DocumentFormat.Xlsx)
                    End If

                    ' The count is 0 when the template was reloaded, and the save's wait text
                    ' reuses it.
                    Me.TxtTotalTradeCount.Text = FormatNumber(dsPoolFund.Rows.Count.ToString(), 0, TriState.False, , TriState.True)

                Else
                    ' The SELL path mirrors BUY but uses the sell listing, which also takes the
                    ' stock code.
                    SplashScreenManager.CloseForm(False)
                    SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)

                    Dim dsPoolFund_Sell As FendarenServiceRef.RS_RadarStock.DsProEqtFo.PoolFundCashAvailable_Listing_SellDataTable
                    dsPoolFund_Sell = FendarenServiceRef.FendarenServices.RadarStockService.GetPoolFundCashAvailableListing_Sell("CYDATRA", TxtCashPct.Text, m_dTotalUnitDone, m_dPrice, m_dTotalExpenses, m_sStockCode, m_dExchangeRate, m_dTotalNetProceed, m_sSubPoolList, m_sSubPoolAllocation)

                    SplashScreenManager.CloseForm(False)

                    If dsPoolFund_Sell.Rows.Count > 0 Then
                        Dim m_Worksheet As Worksheet
                        m_Worksheet = SSOrder.ActiveWorksheet
                        m_Worksheet("A5:L50000").Clear()
                        Dim iLine As Integer = 4 + dsPoolFund_Sell.Rows.Count
                        m_Worksheet("A4:L" & CStr(iLine - 1)).CopyFrom(m_Worksheet("A4:L4"), PasteSpecial.All)
                        m_Worksheet.Import(dsPoolFund_Sell, False, 3, 0)
                    Else
                        Me.SSOrder.LoadDocument(CStr(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath")) & "PoolAllocationTemplate.xlsx", DocumentFormat.Xlsx)
                    End If

                    Me.TxtTotalTradeCount.Text = FormatNumber(dsPoolFund_Sell.Rows.Count.ToString(), 0, TriState.False, , TriState.True)

                End If
            End If
        Catch ex As Exception
            ' Closes the wait form so a failed service call does not leave it on screen.
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnOverwrite_Click(sender As Object, e As EventArgs) Handles BtnOverwrite.Click

        Try
            If XtraMessageBox.Show("Confirm Save Allocation?", MYLanguage.Str_Save, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim m_Worksheet As Worksheet
                m_Worksheet = SSOrder.ActiveWorksheet

                Dim dTotalUnit As Double
                dTotalUnit = m_Worksheet.Columns("F").Item(1).Value.NumericValue

                Dim dTotalExpenses As Double
                dTotalExpenses = Math.Round(m_Worksheet.Columns("I").Item(1).Value.NumericValue, 2)

                Dim dTotalNetProceed As Double
                dTotalNetProceed = Math.Round(m_Worksheet.Columns("J").Item(1).Value.NumericValue, 2)

                ' Units are compared exactly; expenses and net proceed are rounded to 2 places on
                ' both sides. A sheet value of 1,234.564 against a stored 1,234.5649 passes, since
                ' both round to 1,234.56.
                If (dTotalUnit <> m_dTotalUnitDone) Or (dTotalExpenses <> Math.Round(m_dTotalExpenses, 2)) Or (dTotalNetProceed <> Math.Round(m_dTotalNetProceed, 2)) Then
                    XtraMessageBox.Show("Allocation Incomplete, Balance on Unit, Expense or Net Proceed Detected.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Dim usedRange As CellRange = m_Worksheet.GetUsedRange()

                    Dim table As DataTable = m_Worksheet.CreateDataTable(usedRange, True)

                    ' Any column whose cells do not all share the type of its first used-range
                    ' cell is retyped as String, so mixed values can still export.
                    For i As Integer = 0 To usedRange.ColumnCount - 1
                        Dim colType As CellValueType = usedRange(0, i).Value.Type
                        For j As Integer = 1 To usedRange.RowCount - 1
                            If colType <> usedRange(j, i).Value.Type Then
                                table.Columns(i).DataType = GetType(String)
                                Exit For
                            End If
                        Next j
                    Next i

                    Dim exporter As DataTableExporter = m_Worksheet.CreateDataTableExporter(usedRange, table, True)
                    ' Without this handler, a cell that cannot convert would not be reported
                    ' through the message shown in Exporter_CellValueConversionError.
                    AddHandler exporter.CellValueConversionError, New CellValueConversionErrorEventHandler(AddressOf Exporter_CellValueConversionError)
                    exporter.Export()

                    SplashScreenManager.CloseForm(False)
                    SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False, False)

                    SetWaitFormText("Saving Allocation", "Saving Total of " & TxtTotalTradeCount.Text & " retail allocation(s).")

                    ' The selected trades are marked as allocated only after the save returns
                    ' True; on False they are left as they were and the form stays open.
                    If FendarenServiceRef.FendarenServices.RadarStockService.SaveRTCAllocation(ConvertTableSerialization("RESULT'", table), m_sStockCode, "CYDATRA", m_dExchangeRate) Then
                        Call FendarenServiceRef.FendarenServices.RadarStockService.UpdateAllocatedPoolTradeByMultipleStkTrnID(m_sSelectedTranList)

                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show("Allocation Completed Successfully.", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        SplashScreenManager.CloseForm(False)
                        XtraMessageBox.Show("Error During Save Allocation.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reports the failing cell by its A1 reference, stores an empty value for it and lets the
    ''' export go on.
    ''' </summary>
    Private Sub Exporter_CellValueConversionError(ByVal sender As Object, ByVal e As CellValueConversionErrorEventArgs)
        Try
            XtraMessageBox.Show("Error in cell" & e.Cell.GetReferenceA1(), MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.DataTableValue = Nothing
            e.Action = DataTableExporterAction.Continue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the sheet from the service using the current percentage box, discarding any edits
    ''' made to the sheet.
    ''' </summary>
    Private Sub BtnRecalculate_Click(sender As Object, e As EventArgs) Handles BtnRecalculate.Click
        Try
            LoadAllocationData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' Updates the wait form that is already open, adding " Please wait..." to the description.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
