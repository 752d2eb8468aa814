' Handles two income distribution tabs on a back-office screen. On the manual tab the grid
' DTManualIncDist is filled either from one chosen event or from a workbook. Save checks the
' grid's reinvest unit total against the event, each accounting date against the earliest
' processing date, and the validation manager, then sends the grid to the service and clears it on
' success. On the daily tab, picking a stock code sets the reinvestment date and its floor,
' dtDailyReinvestDate. View loads rows and records each row's original figures in
' dicDailyOriParts, editing NetDistAmount rescales the other figures from that record, and Save
' sends the checked rows. Every guarded handler passes exceptions to ExceptionPolicy under
' "PresentationPolicy" and rethrows when the policy asks.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenCommonLib.FrameworkClass
Imports FendarenServiceRef
Imports FendarenControls.RDXFunction

Partial Public Class UcUTFHomeIncomeDistEvent
    Inherits XtraUserControl

#Region "Manual"

    ''' <summary>
    ''' Saving passes three gates in order: the unit total check (the user may override it), the
    ''' accounting date check for each row, then DxValidationManual. Leaving at any gate keeps the
    ''' grid as it is so the user can amend it.
    ''' </summary>
    Private Sub btnManualSave_Click(sender As Object, e As EventArgs) Handles btnManualSave.Click
        Try
            If DTManualIncDist.Rows.Count > 0 Then
                Dim dtUTFIncomeDist_Event As New RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable()
                ' The event is read again from the service, so the check uses its stored
                ' ReinvestUnit. If the event is not found, EventUnitTotal stays 0.
                dtUTFIncomeDist_Event = FendarenServices.RadarUTFService.GetIncomeDistEventByID(cmbManualEventID.EditValue)

                EventUnitTotal = 0
                If dtUTFIncomeDist_Event.Rows.Count > 0 Then
                    EventUnitTotal = dtUTFIncomeDist_Event(0).Item("ReinvestUnit")
                End If

                GridUnitTotal = 0
                ' Example: the event has ReinvestUnit 1000. Grid rows of 600 and 400 sum to 1000
                ' and raise no prompt. Rows of 600 and 300 sum to 900 and trigger the warning.
                For i = 0 To DTManualIncDist.Rows.Count - 1
                    GridUnitTotal += DTManualIncDist(i).Item("DistUnits")
                Next

                If EventUnitTotal <> GridUnitTotal Then
                    Dim decision As DialogResult
                    ' Button2, Cancel, is the default, so pressing Enter returns the user to
                    ' editing instead of saving.
                    decision = MessageBox.Show("The total reinvest units on grid is different from event total reinvest units. " & vbCrLf &
                                               "Press OK to save or press cancel to do amendment.", "Total Reinvest units different between Event and Grid", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                    If decision = Windows.Forms.DialogResult.Cancel Then
                        Return
                    End If
                End If


                Dim dtProcessingAccDate As New RS_RadarUTF.DsProUTFFo.fn_UTFSetProcessAccDateDataTable()
                For i = 0 To DTManualIncDist.Rows.Count - 1
                    ' For each row the service returns a processing date from the row's AccDate,
                    ' the current business date and the company of the row's fund, which GetDesc
                    ' looks up from the fund code. The first row that fails ends the whole save.
                    dtProcessingAccDate = FendarenServices.RadarUTFService.GetUTFSetProcessAccDate(DTManualIncDist(i).Item("AccDate"), FendarenServices.UtilityService.GetBoBizDate(0, 0), FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", DTManualIncDist(i).Item("qFundCode"), ""))
                    ' Only a strictly earlier date fails. Example: with qDate 15-Mar, an AccDate
                    ' of 14-Mar is blocked and an AccDate of 15-Mar passes.
                    If DTManualIncDist(i).Item("AccDate") < dtProcessingAccDate(0).Item("qDate") Then
                        XtraMessageBox.Show("Please make sure accounting date is on " + Format(dtProcessingAccDate(0).Item("qDate"), "dd-MMM-yyyy") + " or later.", MYLanguage.Str_Unsuccessful, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                Next
                Dim AppMsg As String = ""
                ' Control validation runs only after the unit and date checks. If it fails,
                ' nothing is sent and no message is shown from here.
                If DxValidationManual.Validate() Then

                    ' On failure, AppMsg is added to the error box after the service call returns
                    ' false.
                    If Not FendarenServices.RadarUTFService.SaveManualIncomeDist(DTManualIncDist, cmbManualEventID.EditValue, AppMsg) Then
                        MessageBox.Show("Save Failed!" & vbNewLine & AppMsg, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("Save Success!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' After a successful save, the grid is emptied, the ex date goes back to
                        ' the business date, and both pickers are blanked, ready for the next
                        ' event.
                        DTManualIncDist.Clear()
                        dtpManualExDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                        cmbManualEventID.SetMyValue("")
                        cmbManualStockCode.SetMyValue("")
                    End If
                End If
            Else
                MessageBox.Show("No data to save!", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fund lookup for the grid's fund column. The list is limited to funds from
    ''' fn_GetFundListByUser for the current user that are active and not shadow funds, and is
    ''' narrowed by v_sKey when one is given.
    ''' </summary>
    Private Sub LoadcmbFundCode(Optional v_sKey As String = Nothing)

        Try
            Dim CurFundCode As New LookUpEdit
            Dim FullTable As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            Dim Fulltbl As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

            CurFundCode = gvIncDistManual.ActiveEditor
            ' Single quotes in the user ID are doubled so the ID stays one string literal inside
            ' the function call text.
            FullTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "fn_GetFundListByUser('" + Replace(SecurityManager.CurrentUser.U_ID, "'", "''") + "')", v_sKey, "Inactive =0 and ShadowFlag =0", Nothing, Nothing)
            ' The data source is cleared first, so a search that returns no rows leaves the
            ' dropdown empty instead of showing the old list.
            gccCmbFundCode.DataSource = Nothing

            If FullTable.Rows.Count > 0 Then
                ' Columns are added only while none are visible. Repeated loads therefore rebind
                ' the data without adding the columns again.
                If gccCmbFundCode.Columns.VisibleCount < 1 Then
                    gccCmbFundCode.Columns.Add(New LookUpColumnInfo("qFundCode", 150, "Fund Code"))
                    gccCmbFundCode.Columns.Add(New LookUpColumnInfo("FundName", 250, "Fund Name"))
                    gccCmbFundCode.DisplayMember = "qFundCode"
                    gccCmbFundCode.ValueMember = "qFundCode"
                End If

                gccCmbFundCode.DataSource = FullTable
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' When the user types a value that is not in the list, the lookup is reloaded with the typed
    ''' text as the key. An empty text leaves the list as it is.
    ''' </summary>
    Private Sub gccCmbFundCode_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles gccCmbFundCode.ProcessNewValue
        If Not sender.Text = "" Then
            LoadcmbFundCode(sender.Text)
        End If
    End Sub

    ''' <summary>
    ''' Puts the chosen event into the grid as one line holding the event's dates and figures, both
    ''' as the line's own amounts and as the Event_ amounts, for the user to split across funds.
    ''' </summary>
    Private Sub btnManualGenerate_Click(sender As Object, e As EventArgs) Handles btnManualGenerate.Click
        Try
            If DxValidationManual.Validate() Then
                Dim dtEvent As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable = FendarenServices.RadarUTFService.GetIncomeDistEventByID(cmbManualEventID.EditValue)
                If dtEvent.Rows.Count = 0 Then
                    MessageBox.Show("No event found!", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Clearing means Generate replaces every row, including rows from a batch upload.
                DTManualIncDist.Clear()
                Dim dr As DataRow = DTManualIncDist.NewRow()
                ' RowNum is 1 because the grid was just emptied.
                dr("RowNum") = 1
                dr("TradeDate") = dtEvent(0).ExDate
                dr("AccDate") = dtEvent(0).AccDate
                dr("PayDate") = dtEvent(0).PaymentDate
                ' Each amount column and its Event_ mirror start from the same event figure.
                For Each sPair As String In {"UnitsBF=TotalUnits", "DistUnits=ReinvestUnit", "GrossProceed=TotalDistribution", "DistTaxableInc=TaxableIncome", "DistLocalTax=LocalTaxation", _
                                             "DistForeignTax=ForeignTaxation", "DistNonAllowExp=NonAllowableExp", "DistNonTaxableInc=NonTaxableInc", "DistDE=DividendEqualization", _
                                             "DistWTHTax=WTHTaxAmt", "NetProceed=NetDistAmount"}
                    ' Example: "DistUnits=ReinvestUnit" splits into DistUnits and ReinvestUnit, so
                    ' both DistUnits and Event_DistUnits get the event's ReinvestUnit.
                    Dim sCol() As String = sPair.Split("="c)
                    dr(sCol(0)) = dtEvent(0).Item(sCol(1))
                    dr("Event_" & sCol(0)) = dtEvent(0).Item(sCol(1))
                Next
                DTManualIncDist.Rows.Add(dr)
                gcIncDistManual.DataSource = DTManualIncDist
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds the rows of the first sheet of a workbook to the grid. The first row names the grid
    ''' columns (qFundCode, TradeDate, AccDate, PayDate, DistMethod, DistUnits, ...); columns with
    ''' other names are skipped.
    ''' </summary>
    Private Sub btnManualBatchUpload_Click(sender As Object, e As EventArgs) Handles btnManualBatchUpload.Click
        Dim xlApp As Object = Nothing
        Dim xlBook As Object = Nothing
        Try
            Dim dlg As New OpenFileDialog With {.Filter = "Excel Files|*.xls;*.xlsx"}
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' The workbook is read through Excel with late binding, so Excel must be installed for
            ' the upload to work.
            xlApp = CreateObject("Excel.Application")
            xlBook = xlApp.Workbooks.Open(dlg.FileName)
            Dim xlSheet As Object = xlBook.Worksheets(1)
            Dim iRows As Integer = xlSheet.UsedRange.Rows.Count
            Dim iCols As Integer = xlSheet.UsedRange.Columns.Count
            ' Row 1 holds the headers and data starts at row 2. Example: a header plus three data
            ' rows gives iRows 4, and rows 2 to 4 add three grid rows.
            For iRow As Integer = 2 To iRows
                Dim dr As DataRow = DTManualIncDist.NewRow()
                For iCol As Integer = 1 To iCols
                    Dim sCol As String = CStr(xlSheet.Cells(1, iCol).Value)
                    ' Empty cells and unknown headers leave the column at its default. A value
                    ' that cannot be stored in its column throws and ends the upload, and rows
                    ' already added stay in the grid.
                    If DTManualIncDist.Columns.Contains(sCol) AndAlso Not IsNothing(xlSheet.Cells(iRow, iCol).Value) Then
                        dr(sCol) = xlSheet.Cells(iRow, iCol).Value
                    End If
                Next
                ' RowNum continues after the existing rows, so an upload appends rather than
                ' replaces. Example: with two rows present, the new rows get 3, 4 and so on.
                dr("RowNum") = DTManualIncDist.Rows.Count + 1
                DTManualIncDist.Rows.Add(dr)
            Next
            gcIncDistManual.DataSource = DTManualIncDist
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' The workbook is closed without saving and Excel is quit even when reading fails
            ' partway.
            If xlBook IsNot Nothing Then xlBook.Close(False)
            If xlApp IsNot Nothing Then xlApp.Quit()
        End Try
    End Sub

    Private Sub cmbManualStockCode_TextChanged(sender As Object, e As EventArgs) Handles cmbManualStockCode.TextChanged
        Try
            If cmbManualStockCode.Text = "" Then
                MemoStockName.EditValue = ""
            Else
                ' The stock name is looked up again on each change of text, so a partial code
                ' usually shows an empty name.
                MemoStockName.EditValue = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", cmbManualStockCode.Text, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Daily"

    Private Sub cmbDailyStockCode_TextChanged(sender As Object, e As EventArgs) Handles cmbDailyStockCode.TextChanged
        Try
            If cmbDailyStockCode.Text = "" Then
                MemoDailyStockName.EditValue = ""
            Else
                MemoDailyStockName.EditValue = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", cmbDailyStockCode.Text, "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkDailySelectAll.CheckedChanged
        Try

            ' Sets or clears Select on each row the view counts, following the check box's current
            ' value.
            For seek As Integer = 0 To gvDailyIncDist.RowCount - 1
                If chkDailySelectAll.EditValue = True Then
                    gvDailyIncDist.SetRowCellValue(seek, "Select", True)
                Else
                    gvDailyIncDist.SetRowCellValue(seek, "Select", False)
                End If

            Next
            gvDailyIncDist.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Keyed by the DataRow objects of the table last loaded by View. Each entry holds
    ''' DividendEqualization, TaxableIncome, NonTaxableInc, NonAllowableExp, LocalTaxation,
    ''' ForeignTaxation and WTHTaxAmt in that order. GridView_CellValueChanged reads them by index 0
    ''' to 6, so the order here must match.
    ''' </summary>
    Private dicDailyOriParts As New Dictionary(Of DataRow, Object())

    Private Sub btnDailyView_Click(sender As Object, e As EventArgs) Handles btnDailyView.Click

        Dim dtDailyIncomeDist As New RS_RadarUTF.DsProUTFFo.sp_tmpUTFDailyIncomeDistTrnGetDataDataTable
        dtDailyIncomeDist = FendarenServices.RadarUTFService.GetDailyIncomeDistribution(cmbDailyStockCode.Text, Format(dtpDailyExDateFrom.EditValue, "dd-MMM-yyyy"), Format(dtpDailyExDateTo.EditValue, "dd-MMM-yyyy"))

        ' Select exists only on the client side. It starts False for each row and drives both the
        ' row count and the filter in btnDailySave_Click.
        Dim column As New DataColumn("Select", GetType(Boolean))
        column.DefaultValue = False
        dtDailyIncomeDist.Columns.Add(column)

        Dim column2 As New DataColumn("OriNetDistAmount", GetType(Decimal))
        column2.DefaultValue = 0
        dtDailyIncomeDist.Columns.Add(column2)

        'get all NetDistAmount into OriNetDistAmount ----> because NetDistAmount will be edited later, OriNetDistAmount for reference
        dicDailyOriParts.Clear()
        ' The record is taken at load, so repeated edits always scale from the loaded figures
        ' rather than from figures already scaled. Example: changing the net amount from 100 to 50
        ' and then to 80 still scales from 100.
        For i = 0 To dtDailyIncomeDist.Rows.Count - 1
            dtDailyIncomeDist(i).Item("OriNetDistAmount") = dtDailyIncomeDist(i).Item("NetDistAmount")
            dicDailyOriParts(dtDailyIncomeDist(i)) = New Object() {dtDailyIncomeDist(i).Item("DividendEqualization"), dtDailyIncomeDist(i).Item("TaxableIncome"), dtDailyIncomeDist(i).Item("NonTaxableInc"), dtDailyIncomeDist(i).Item("NonAllowableExp"), dtDailyIncomeDist(i).Item("LocalTaxation"), dtDailyIncomeDist(i).Item("ForeignTaxation"), dtDailyIncomeDist(i).Item("WTHTaxAmt")}
        Next

        gcDailyIncDist.DataSource = dtDailyIncomeDist

        ' An empty result is still bound, so the grid empties. The two check boxes are enabled
        ' only when there are rows, and are unchecked after every load.
        If dtDailyIncomeDist.Rows.Count > 0 Then
            chkDailySelectAll.Enabled = True
            chkDailySelectAll.Checked = False
            chkDailyMonthly.Enabled = True
            chkDailyMonthly.Checked = False
        Else
            chkDailySelectAll.Enabled = False
            chkDailySelectAll.Checked = False
            chkDailyMonthly.Enabled = False
            chkDailyMonthly.Checked = False
            XtraMessageBox.Show(MYLanguage.Str_NoDataFound)
            Exit Sub
        End If

        gvDailyIncDist.BestFitColumns()
    End Sub

    Private Sub btnDailySave_Click(sender As Object, e As EventArgs) Handles btnDailySave.Click
        Try
            Dim intCount As Integer = 0
            Dim strMsg As String = ""
            If DxValidationDaily.Validate() Then
                ' Only rows the view counts are tested, and at least one must be checked before
                ' anything is sent.
                For seek As Integer = 0 To gvDailyIncDist.RowCount - 1
                    gvDailyIncDist.GetSelectedCells()
                    If gvDailyIncDist.GetRowCellValue(seek, gccDailySelect) = True Then
                        intCount = intCount + 1
                    End If
                Next
                If intCount = 0 Then
                    MsgBox("Please select Daily Income Distribution.", MsgBoxStyle.Information, "No Distribution Selected")
                    Exit Sub
                End If
                Dim dtAvailableList As New DataTable
                Dim dtWorkByUser As New DataTable
                ' The filter runs on the whole underlying table, not on the view. The copy is
                ' named DTDailySelect before it is passed to the service, and the monthly flag is
                ' sent as the text "YES" or "NO".
                dtWorkByUser = CType(gvDailyIncDist.DataSource.totable, DataTable).Select("Select=True").CopyToDataTable
                dtWorkByUser.TableName = "DTDailySelect"
                If Not FendarenServices.RadarUTFService.SaveDailyIncomeDist(dtWorkByUser, dtpDailyExDateFrom.EditValue, dtpDailyExDateTo.EditValue, dtpDailyReinvestDate.EditValue, IIf(chkDailyMonthly.EditValue = True, "YES", "NO"), strMsg) Then
                    MessageBox.Show("Save Failed!" & vbNewLine & strMsg, "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Save Success!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DailyInitialise()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Exactly one unit pricing row with close flag N must exist for the code. Its qValDate becomes
    ''' both the shown reinvestment date and the floor kept in dtDailyReinvestDate. In any other
    ''' case, both keep their earlier values.
    ''' </summary>
    Private Sub GetDailyReinvetsmentDate_EditValueChanged(sender As Object, e As EventArgs) Handles cmbDailyStockCode.EditValueChanged
        Try
            If cmbDailyStockCode.EditValue <> "" Then
                Dim dtUnitPricing As New RS_UnitPricing.DsProGenUp.BoAAAUPricingTrnDataTable
                dtUnitPricing = FendarenServices.UnitPricingService.GetUnitPricingByFundCodeByCloseFlagN(cmbDailyStockCode.EditValue)

                If dtUnitPricing.Rows.Count = 1 Then
                    dtpDailyReinvestDate.EditValue = dtUnitPricing(0).qValDate
                    dtDailyReinvestDate = dtUnitPricing(0).qValDate
                Else
                    MessageBox.Show("Zero or Multiple CloseFlag N.", "Error in Unit Pricing Table.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' A reinvestment date before the floor is replaced by the floor, and an equal date is
    ''' accepted. Example: with a floor of 10-Jun, picking 9-Jun resets the date to 10-Jun. That
    ''' reset raises this handler again, and the second check passes.
    ''' </summary>
    Private Sub DailyCheckReinvestDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpDailyReinvestDate.EditValueChanged
        Try
            If cmbDailyStockCode.EditValue = "" And dtpDailyReinvestDate.EditValue IsNot Nothing Then
                MessageBox.Show("Please Select a Stock Code.", "No Stock Code", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If dtpDailyReinvestDate.EditValue IsNot Nothing Then
                If dtpDailyReinvestDate.EditValue < dtDailyReinvestDate Then
                    MessageBox.Show("Reinvestment Date cannot be date before current Fund Unit Pricing Date.", "Please Choose Another Reinvestment Date", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    dtpDailyReinvestDate.EditValue = dtDailyReinvestDate
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvDailyIncDist.CellValueChanged
        Try
            Dim netAmtOri As Decimal
            Dim netAmtAfter As Decimal

            ' Only edits to NetDistAmount act. An original amount of 0 is skipped, which also
            ' keeps the later divisions from dividing by zero. A new amount that is zero, negative
            ' or above the original is put back to the original.
            If e.Column.FieldName = "NetDistAmount" Then
                netAmtOri = gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyOriNetDistAmt)
                netAmtAfter = gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyNetDistAmt)
                Dim totalDistribution As Decimal = 0
                Dim divEqT, taxI, nonTaxI, nonAllowableExp, localT, foreignT, wthtax As Decimal
                divEqT = 0
                taxI = 0
                nonTaxI = 0
                nonAllowableExp = 0
                localT = 0
                foreignT = 0
                wthtax = 0

                If netAmtOri = 0 Then
                    Exit Sub
                End If

                If netAmtAfter = 0 Then
                    MessageBox.Show("Net Distribution Amount cannot be zero.", "Invalid Net Distribution Amount", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Putting the original back raises this handler again with a ratio of 1, so
                    ' every component is reset to its recorded value.
                    gvDailyIncDist.SetRowCellValue(e.RowHandle, "NetDistAmount", netAmtOri)
                    Exit Sub
                End If

                If netAmtAfter < 0 Then
                    MessageBox.Show("Net Distribution Amount cannot be negative.", "Invalid Net Distribution Amount", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gvDailyIncDist.SetRowCellValue(e.RowHandle, "NetDistAmount", netAmtOri)
                    Exit Sub

                End If

                If netAmtAfter > netAmtOri Then
                    MessageBox.Show("Net Distribution Amount cannot be more than original amount.", "Invalid Net Distribution Amount", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    gvDailyIncDist.SetRowCellValue(e.RowHandle, "NetDistAmount", netAmtOri)
                    Exit Sub
                End If

                Dim oriParts As Object() = Nothing
                ' A row that is not in the record, such as one that was not loaded by View, falls
                ' back to its current cell values as the base.
                If Not dicDailyOriParts.TryGetValue(gvDailyIncDist.GetDataRow(e.RowHandle), oriParts) Then
                    oriParts = New Object() {gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyDivEqual), gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyTaxableIncome), gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyNonTaxableInc), gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyNonAllowExp), gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyLocalTax), gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyForeignTax), gvDailyIncDist.GetRowCellValue(e.RowHandle, gccDailyWTHTax)}
                End If
                ' Each component is scaled by the new amount over the original and rounded to 2
                ' places, with halves rounded away from zero. Example: original 200, new 50,
                ' TaxableIncome 120.30 gives 30.075, which rounds to 30.08.
                divEqT = Math.Round(((oriParts(0) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                taxI = Math.Round(((oriParts(1) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                nonTaxI = Math.Round(((oriParts(2) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                nonAllowableExp = Math.Round(((oriParts(3) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                localT = Math.Round(((oriParts(4) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                foreignT = Math.Round(((oriParts(5) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                wthtax = Math.Round(((oriParts(6) * netAmtAfter) / netAmtOri), 2, MidpointRounding.AwayFromZero)
                ' The total is rebuilt from the already rounded parts, and the three tax amounts
                ' are left out of it. Example: 10 + 30.08 + 5 − 2 gives 43.08.
                totalDistribution = divEqT + taxI + nonTaxI - nonAllowableExp

                ' Each of these writes raises CellValueChanged again, but its field is not
                ' NetDistAmount, so that call does nothing.
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "TotalDistribution", totalDistribution)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "DividendEqualization", divEqT)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "TaxableIncome", taxI)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "NonTaxableInc", nonTaxI)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "NonAllowableExp", nonAllowableExp)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "LocalTaxation", localT)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "ForeignTaxation", foreignT)
                gvDailyIncDist.SetRowCellValue(e.RowHandle, "WTHTaxAmt", wthtax)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
