' Supports a user control for uploading placements in batches. CasePlacement decides which grid
' columns show (ShowGridViewColumn), which cells can be edited and how they are styled, and how
' totals are recalculated. Two event paths fill in-memory DataTables and bind them to grids:
' choosing a fund group fills DTCashMstHst with holdings, and the reversal load fills DTCashRev
' with transactions. CheckCashAvailableFO rejects a batch that would push a fund's cash below
' zero. ClearAndRenewSession must run before InsertRunTimeLimit, because it supplies the
' m_SectionID stamped on new limit-engine working rows.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef

Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Function"

    ''' <summary>
    ''' Fetches cash available per fund for the back-office business date in the global currency,
    ''' then subtracts each dtCol row's "amount" from its fund's balance on that local copy. The
    ''' subtraction is cumulative, so several rows for one fund drain the same balance. For example,
    ''' with 1000 available and rows of 600 and 500, the balance goes to 400 and then -100, and the
    ''' second row fails. On the first negative result it shows an error, sets b_Import to False and
    ''' stops. It never sets b_Import to True, so the caller's starting value stands when every fund
    ''' stays at zero or above.
    ''' </summary>
    Private Sub CheckCashAvailableFO(ByRef dtCol As DataTable, ByRef b_Import As Boolean)
        If dtCol.Rows.Count > 0 Then
            Dim m_dtCashAvl As New RS_RadarCash.DsProCshFo.sp_GenRCSODCashAvailableDataTable
            m_dtCashAvl = FendarenServices.RadarCashService.GetRCashSODCashAvailable _
                                ("%%", 1, FendarenServices.UtilityService.GetBoBizDate(0, 0), FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))

            ' The returned column is read-only, so it is unlocked here; otherwise the running
            ' subtraction below would throw.
            m_dtCashAvl.Columns("CashAvailable").ReadOnly = False

            For L_intCol As Integer = 0 To dtCol.Rows.Count - 1
                For x As Integer = 0 To m_dtCashAvl.Rows.Count - 1
                    ' A dtCol row whose fund matches no cash row is skipped without any check.
                    ' After a match stays non-negative, Exit For ends the scan, so only the first
                    ' matching cash row for a fund is charged.
                    If dtCol(L_intCol)("fund") = m_dtCashAvl(x).qFundCode Then
                        m_dtCashAvl(x).CashAvailable = m_dtCashAvl(x).CashAvailable - dtCol(L_intCol)("amount")

                        If m_dtCashAvl(x).CashAvailable >= 0 Then
                            Exit For
                        Else
                            MessageBox.Show("Please check the Cash Available(less than 0) at fund = " & m_dtCashAvl(x).qFundCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            b_Import = False
                            Exit Sub
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Case 1 and case 2 differ only in gcGroup, and so do case 3 and case 4. The limit columns
    ''' (gcVeto, gcLimitTenor, gcLimitRuleMax) are visible only in cases 3 and 4, which are also the
    ''' only cases that gvPlacement_CustomDrawCell colours. Cases 3 and 4 leave gcRollFlag and
    ''' gcSelection/gcGroup states from earlier calls partly untouched, and any other value changes
    ''' nothing.
    ''' </summary>
    Private Sub ShowGridViewColumn()
        Select Case CasePlacement
            Case 1
                gcGroup.Visible = True
                gcSelection.Visible = True
                gcRollFlag.Visible = False
                gcMaturityPrinciple.Visible = False
                gcMaturityProfit.Visible = False
                gcAccPlaceDate.Visible = True
                gcAccMaturedate.Visible = True
                gcAdjustment.Visible = False
                gcVeto.Visible = False
                gcLimitTenor.Visible = False
                gcLimitRuleMax.Visible = False
            Case 2
                gcGroup.Visible = False
                gcSelection.Visible = True
                gcRollFlag.Visible = False
                gcMaturityPrinciple.Visible = False
                gcMaturityProfit.Visible = False
                gcAccPlaceDate.Visible = True
                gcAccMaturedate.Visible = True
                gcAdjustment.Visible = False
                gcVeto.Visible = False
                gcLimitTenor.Visible = False
                gcLimitRuleMax.Visible = False
            Case 3
                gcGroup.Visible = True
                gcSelection.Visible = False
                gcMaturityPrinciple.Visible = True
                gcMaturityProfit.Visible = True
                gcAccPlaceDate.Visible = False
                gcAccMaturedate.Visible = False
                gcAdjustment.Visible = False
                gcVeto.Visible = True
                gcLimitTenor.Visible = True
                gcLimitRuleMax.Visible = True
            Case 4
                gcGroup.Visible = False
                gcSelection.Visible = False
                gcMaturityPrinciple.Visible = True
                gcMaturityProfit.Visible = True
                gcAccPlaceDate.Visible = False
                gcAccMaturedate.Visible = False
                gcAdjustment.Visible = False
                gcVeto.Visible = True
                gcLimitTenor.Visible = True
                gcLimitRuleMax.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Each call replaces DTCashMstHst with a new empty table, which drops earlier rows and any
    ''' grid binding to the old instance. Columns added without a type are String. The column names
    ''' must match those written in cmbFundGrpCode_EditValueChanged.
    ''' </summary>
    Private Sub CreateTemporaryTable()
        Try

            DTCashMstHst = New DataTable
            DTCashMstHst.TableName = "CashUpliftment"

            DTCashMstHst.Columns.Add("Select", GetType(Boolean))
            DTCashMstHst.Columns.Add("Status")
            DTCashMstHst.Columns.Add("qMasterID")
            DTCashMstHst.Columns.Add("qFundCode")
            DTCashMstHst.Columns.Add("qStockCode")
            DTCashMstHst.Columns.Add("AccruedInterest", GetType(Decimal))
            DTCashMstHst.Columns.Add("PurchaseYTM", GetType(Decimal))
            DTCashMstHst.Columns.Add("PurchaseDate", GetType(DateTime))
            DTCashMstHst.Columns.Add("MaturityDate", GetType(DateTime))
            DTCashMstHst.Columns.Add("UnitFaceValue", GetType(Decimal))
            DTCashMstHst.Columns.Add("CostFC", GetType(Decimal))
            DTCashMstHst.Columns.Add("CostSC", GetType(Decimal))
            DTCashMstHst.Columns.Add("qCPCode")
            DTCashMstHst.Columns.Add("qBankAccNo")
            DTCashMstHst.Columns.Add("ParcelID")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds DTCashRev empty on each call, so every reversal load starts clean. Its column names
    ''' must match those filled in loadRevGrid.
    ''' </summary>
    Private Sub CreateTemporaryTableRev()
        Try

            DTCashRev = New DataTable
            DTCashRev.TableName = "CashRev"

            DTCashRev.Columns.Add("Select", GetType(Boolean))
            DTCashRev.Columns.Add("qEventTrxID")
            DTCashRev.Columns.Add("qCPCode")
            DTCashRev.Columns.Add("qFundCode")
            DTCashRev.Columns.Add("qStockCode")
            DTCashRev.Columns.Add("TranYTM", GetType(Decimal))
            DTCashRev.Columns.Add("TradeDate", GetType(DateTime))
            DTCashRev.Columns.Add("MaturityDate", GetType(DateTime))
            DTCashRev.Columns.Add("UnitFaceValue", GetType(Decimal))

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Event"

    ''' <summary>
    ''' In cases 1 and 2 this locks the adjustment, selection and accmaturedate cells of any row
    ''' that matures after its cycle's cutoff. Cycle 0 is checked against sysBizDatecyc1, and every
    ''' other cycle against sysBizDatecyc2. For example, a cycle 0 row that matures one day after
    ''' sysBizDatecyc1 cannot be edited in those columns.
    ''' </summary>
    Private Sub gvPlacement_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvPlacement.ShowingEditor
        Try
            Dim m_gridView As GridView = TryCast(sender, GridView)

            If CasePlacement = 1 Or CasePlacement = 2 Then
                If m_gridView.FocusedColumn.FieldName = "adjustment" Or m_gridView.FocusedColumn.FieldName = "selection" Or m_gridView.FocusedColumn.FieldName = "accmaturedate" Then
                    If m_gridView.GetRowCellValue(m_gridView.FocusedRowHandle, "cycle") = 0 Then
                        If m_gridView.GetRowCellValue(m_gridView.FocusedRowHandle, "maturedate") > sysBizDatecyc1 Then
                            e.Cancel = True
                        End If
                    Else
                        If m_gridView.GetRowCellValue(m_gridView.FocusedRowHandle, "maturedate") > sysBizDatecyc2 Then
                            e.Cancel = True
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same cutoff rule as gvPlacement_ShowingEditor, so locked rows also look different.
    ''' Every cell except accplacedate gets a transparent background. In cases 1 and 2, a non-empty
    ''' "msg" cell is painted red with white text to flag a row message.
    ''' </summary>
    Private Sub gvPlacement_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gvPlacement.RowCellStyle
        Try
            Dim m_gridView As GridView = TryCast(sender, GridView)

            If CasePlacement = 1 Or CasePlacement = 2 Then
                If m_gridView.GetRowCellValue(e.RowHandle, "cycle") = 0 Then
                    If m_gridView.GetRowCellValue(e.RowHandle, "maturedate") > sysBizDatecyc1 Then
                        If e.Column.FieldName <> "accplacedate" Then
                            e.Appearance.BackColor = Color.Transparent
                        End If
                    End If
                Else
                    If m_gridView.GetRowCellValue(e.RowHandle, "maturedate") > sysBizDatecyc2 Then
                        If e.Column.FieldName <> "accplacedate" Then
                            e.Appearance.BackColor = Color.Transparent
                        End If
                    End If
                End If
                If e.Column.FieldName = "msg" Then
                    Dim strHint As String = ""
                    ' DBNull counts as no message, so the cell keeps its normal style.
                    If Not IsDBNull(m_gridView.GetRowCellValue(e.RowHandle, "msg")) Then
                        strHint = m_gridView.GetRowCellValue(e.RowHandle, "msg").ToString()
                    End If
                    If strHint.Length > 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes "total" when adjustment or selection changes in case 1 or 2. A selected row with
    ''' a non-zero adjustment uses adjustment instead of profit. For example, amount 10000, profit
    ''' 150 and adjustment 120 give 10120; with adjustment 0 they give 10150.
    ''' </summary>
    Private Sub gvPlacement_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvPlacement.CellValueChanged
        Try
            Dim m_gridView As GridView = TryCast(sender, GridView)

            If CasePlacement = 1 Or CasePlacement = 2 Then
                If e.Column.FieldName = "adjustment" Or e.Column.FieldName = "selection" Then
                    ' A cleared adjustment becomes 0 first, so the numeric comparisons below do
                    ' not meet a blank value.
                    If m_gridView.GetRowCellValue(e.RowHandle, "adjustment").ToString = "" Then
                        m_gridView.SetRowCellValue(e.RowHandle, "adjustment", 0)
                    End If
                    ' Clearing selection also resets adjustment to 0 and restores total to profit
                    ' + amount. That reset raises this event again, but then adjustment is 0 and
                    ' no branch applies. An unselected row whose adjustment is already 0 keeps its
                    ' total.
                    If m_gridView.GetRowCellValue(e.RowHandle, "selection") = False And m_gridView.GetRowCellValue(e.RowHandle, "adjustment") <> 0 Then
                        m_gridView.SetRowCellValue(e.RowHandle, "adjustment", 0)
                        m_gridView.SetRowCellValue(e.RowHandle, "total", m_gridView.GetRowCellValue(e.RowHandle, "profit") + m_gridView.GetRowCellValue(e.RowHandle, "amount"))

                    ElseIf m_gridView.GetRowCellValue(e.RowHandle, "selection") = True And m_gridView.GetRowCellValue(e.RowHandle, "adjustment") <> 0 Then
                        m_gridView.SetRowCellValue(e.RowHandle, "total", CDbl(m_gridView.GetRowCellValue(e.RowHandle, "adjustment") + m_gridView.GetRowCellValue(e.RowHandle, "amount")))

                    ElseIf m_gridView.GetRowCellValue(e.RowHandle, "selection") = True And m_gridView.GetRowCellValue(e.RowHandle, "adjustment") = 0 Then
                        m_gridView.SetRowCellValue(e.RowHandle, "total", CDbl(m_gridView.GetRowCellValue(e.RowHandle, "profit") + m_gridView.GetRowCellValue(e.RowHandle, "amount")))

                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen fund group's holdings into DTCashMstHst, one unselected row per holding
    ''' with status "Holding". It then shows the uplift grid alone. A blank selection is ignored.
    ''' </summary>
    Private Sub cmbFundGrpCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundGrpCode.EditValueChanged
        Dim i As Integer

        If cmbFundGrpCode.Text = "" Then Exit Sub

        ' Runs before the Try block so the new table exists before rows are added.
        ' CreateTemporaryTable handles its own exceptions.
        CreateTemporaryTable()

        Try
            ShowWaitForm(True)

            Dim m_dtCrystalHoldingMatHst As New RS_CashService.DsProGenBo.v_BoAAAPositionMstHstDataTable

            m_dtCrystalHoldingMatHst = FendarenServices.CashService.GetCashHoldingByFundGrpCode(cmbFundGrpCode.EditValue)

            For i = 0 To m_dtCrystalHoldingMatHst.Rows.Count - 1

                Dim m_NewRow As DataRow
                m_NewRow = DTCashMstHst.NewRow()

                m_NewRow("Select") = False
                m_NewRow("Status") = "Holding"

                m_NewRow("qMasterID") = m_dtCrystalHoldingMatHst(i).qMasterID
                m_NewRow("qFundCode") = m_dtCrystalHoldingMatHst(i).qFundCode
                m_NewRow("qStockCode") = m_dtCrystalHoldingMatHst(i).qStockCode
                m_NewRow("AccruedInterest") = m_dtCrystalHoldingMatHst(i).AccruedInterest
                m_NewRow("PurchaseYTM") = m_dtCrystalHoldingMatHst(i).PurchaseYTM
                m_NewRow("PurchaseDate") = m_dtCrystalHoldingMatHst(i).PurchaseDate
                m_NewRow("MaturityDate") = m_dtCrystalHoldingMatHst(i).MaturityDate
                m_NewRow("UnitFaceValue") = m_dtCrystalHoldingMatHst(i).UnitFaceValue
                m_NewRow("CostFC") = m_dtCrystalHoldingMatHst(i).CostFC
                m_NewRow("CostSC") = m_dtCrystalHoldingMatHst(i).CostSC

                m_NewRow("qCPCode") = m_dtCrystalHoldingMatHst(i).qCPCode
                m_NewRow("qBankAccNo") = m_dtCrystalHoldingMatHst(i).qBankAccNo
                m_NewRow("ParcelID") = m_dtCrystalHoldingMatHst(i).ParcelID

                DTCashMstHst.Rows.Add(m_NewRow)
            Next

            gcMMUpliftTrn.DataSource = DTCashMstHst

            gcMMUpliftTrn.Visible = True
            gcPlacement.Visible = False
            gcCshTrn.Visible = False

            gvMMUpliftTrn.BestFitColumns()

            ' The upload button is only ever enabled here, never disabled, so an empty result
            ' leaves it as it was.
            If DTCashMstHst.Rows.Count > 0 Then btnUpload.Enabled = True
            Call ShowWaitForm(False)

        Catch ex As Exception
            ' The wait form is closed on failure as well, so the splash does not stay over the
            ' control.
            Call ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies the checkbox state onto every row's "Select", overwriting choices made row by row.
    ''' </summary>
    Private Sub ceSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles ceSelectAll.CheckedChanged
        Dim x As Integer

        If DTCashMstHst.Rows.Count > 0 Then
            For x = 0 To DTCashMstHst.Rows.Count - 1
                DTCashMstHst(x)("Select") = ceSelectAll.Checked
            Next
        End If
    End Sub

    Private Sub btnRevLoad_Click(sender As Object, e As EventArgs) Handles btnRevLoad.Click

        loadRevGrid()

    End Sub

    ''' <summary>
    ''' Same select-all behaviour as ceSelectAll, applied to the reversal rows in DTCashRev.
    ''' </summary>
    Private Sub ceRevSelectAll_EditValueChanged(sender As Object, e As EventArgs) Handles ceRevSelectAll.EditValueChanged
        Dim x As Integer

        If DTCashRev.Rows.Count > 0 Then
            For x = 0 To DTCashRev.Rows.Count - 1
                DTCashRev(x)("Select") = ceRevSelectAll.Checked
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds DTCashRev from the cash transactions for the chosen fund group and trade date and
    ''' binds it to gcCshTrn. The table is rebuilt on every call, so earlier results are replaced.
    ''' </summary>
    Public Sub loadRevGrid()
        Try
            ShowWaitForm(True)

            CreateTemporaryTableRev()

            Dim m_dtBoAAAPositionTrn As New RS_RadarCash.DsProGenBo.BoAAAPositionTrnDataTable

            Dim dtTrade As Date = deRevTradeDate.DateTime

            Dim StrFundGrp As String = cmbRevFundGrpCode.EditValue
            ' VB compares Nothing equal to "", so both an empty and an unset combo fall back to
            ' "ALLFUNDS".
            If StrFundGrp = "" Then StrFundGrp = "ALLFUNDS"

            m_dtBoAAAPositionTrn = FendarenServices.RadarCashService.GetCashTrnListingByFundGrpTradeDate(StrFundGrp, dtTrade)

            If m_dtBoAAAPositionTrn.Rows.Count > 0 Then

                For i As Integer = 0 To m_dtBoAAAPositionTrn.Rows.Count - 1
                    Dim m_NewRow As DataRow
                    m_NewRow = DTCashRev.NewRow()

                    m_NewRow("Select") = False

                    m_NewRow("qEventTrxID") = m_dtBoAAAPositionTrn(i).qEventTrxID
                    m_NewRow("qCPCode") = m_dtBoAAAPositionTrn(i).qCPCode
                    m_NewRow("qFundCode") = m_dtBoAAAPositionTrn(i).qFundCode
                    m_NewRow("qStockCode") = m_dtBoAAAPositionTrn(i).qStockCode
                    ' The yield is scaled by 100 for the grid, so 0.035 is shown as 3.5.
                    m_NewRow("TranYTM") = m_dtBoAAAPositionTrn(i).TranYTM * 100

                    m_NewRow("TradeDate") = m_dtBoAAAPositionTrn(i).TradeDate
                    m_NewRow("MaturityDate") = m_dtBoAAAPositionTrn(i).MaturityDate
                    m_NewRow("UnitFaceValue") = m_dtBoAAAPositionTrn(i).UnitFaceValue

                    DTCashRev.Rows.Add(m_NewRow)
                Next

                gcCshTrn.DataSource = DTCashRev

                gcCshTrnView.BestFitColumns()
                btnUpload.Enabled = True
                ShowWaitForm(False)
            Else
                ' The empty table is still bound so that rows from an earlier load disappear. The
                ' wait form closes before the message box so the splash does not cover it.
                gcCshTrn.DataSource = DTCashRev
                ShowWaitForm(False)

                MessageBox.Show("No Data found.")
            End If

        Catch ex As Exception
            ShowWaitForm(False)

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' In cases 3 and 4 this highlights limit breaches. A tenor cell turns orange-red when tenor is
    ''' greater than LimitTenor, and a LimitTenor of 0 means no limit. For example, LimitTenor 90
    ''' with tenor 120 is highlighted, while tenor 60 is drawn white.
    ''' </summary>
    Private Sub gvPlacement_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles gvPlacement.CustomDrawCell
        Try
            If CasePlacement = 3 Or CasePlacement = 4 Then
                If e.Column.FieldName = "tenor" Then
                    Dim LimitTenor As Double = gvPlacement.GetRowCellValue(e.RowHandle, "LimitTenor")
                    Dim TenorMAS As Double = gvPlacement.GetRowCellValue(e.RowHandle, "tenor")

                    If Not LimitTenor = 0 Then
                        If TenorMAS > LimitTenor Then
                            e.Appearance.BackColor = Color.OrangeRed
                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Black
                        End If
                    Else
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black
                    End If

                End If

                ' The amount cell tests "fundamount" against "LimitRuleMax", reusing the tenor
                ' variable names. When fundamount is 0 or less, or the limit is 0, the appearance
                ' is left as it is, unlike the tenor branch, which resets it to white.
                If e.Column.FieldName = "amount" Then
                    Dim LimitTenor As Double = gvPlacement.GetRowCellValue(e.RowHandle, "LimitRuleMax")
                    Dim TenorMAS As Double = gvPlacement.GetRowCellValue(e.RowHandle, "fundamount")

                    If TenorMAS > 0 And LimitTenor <> 0 Then
                        If TenorMAS > LimitTenor Then
                            e.Appearance.BackColor = Color.OrangeRed
                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Black
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Records one fund/stock pair as a temporary "CSH"/"RP" working transaction for the limit
    ''' engine. Each code is kept only if the lookup returns it unchanged; otherwise it is blanked.
    ''' When either code is blank nothing is saved and v_sTempTranID is left as it was. Passing back
    ''' an existing v_sTempTranID updates the first row found instead of inserting, so repeated
    ''' calls reuse one working row. OrderCost and NetProceed both take v_dNetProceed, and
    ''' ExchgRateSF is always 1.
    ''' </summary>
    Private Sub InsertRunTimeLimit(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByVal v_dNetProceed As Double, _
                              ByVal v_dExchangeRate As Double, ByRef v_sTempTranID As String)
        Try

            'Validate FundCode & StockCode
            If v_sFundCode <> FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", v_sFundCode, "").ToString Then
                v_sFundCode = ""
            End If

            If v_sStockCode <> FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", v_sStockCode, "").ToString Then
                v_sStockCode = ""
            End If

            If v_sFundCode <> "" And v_sStockCode <> "" Then

                Dim m_dtFoTempWorkingTrn As New RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable
                m_dtFoTempWorkingTrn = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByTempTrnID(v_sTempTranID)

                Dim m_Row As RS_LimitEngine.DsProRskMo.FoTempWorkingTrnRow

                If m_dtFoTempWorkingTrn.Rows.Count > 0 Then
                    m_Row = m_dtFoTempWorkingTrn(0)
                    m_Row.qFundCode = v_sFundCode
                    m_Row.qStockCode = v_sStockCode
                    m_Row.OrderCost = v_dNetProceed
                    m_Row.NetProceed = v_dNetProceed
                    m_Row.ExchgRateSF = 1

                Else
                    ' New rows get a fresh "TID" run number, the session ID from
                    ' ClearAndRenewSession and the current user as KeyInBy.
                    m_Row = m_dtFoTempWorkingTrn.NewFoTempWorkingTrnRow
                    m_Row.qSectionID = m_SectionID
                    m_Row.qTempTrnID = FendarenServices.UtilityService.GetFendarenRunNo("TID")
                    m_Row.qProductType = "CSH"
                    m_Row.qFundCode = v_sFundCode
                    m_Row.qStockCode = v_sStockCode
                    m_Row.qTrnCode = "RP"
                    m_Row.OrderCost = v_dNetProceed
                    m_Row.NetProceed = v_dNetProceed
                    m_Row.ExchgRateSF = 1
                    m_Row.KeyInBy = SecurityManager.CurrentUser.U_ID
                    m_dtFoTempWorkingTrn.Rows.Add(m_Row)
                End If

                ' One of the branches above always leaves a row, so this holds whenever the codes
                ' were valid. The ID is returned through v_sTempTranID before saving so the caller
                ' can pass it back next time.
                If m_dtFoTempWorkingTrn.Rows.Count > 0 Then
                    v_sTempTranID = m_dtFoTempWorkingTrn(0).qTempTrnID
                    FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(m_dtFoTempWorkingTrn)
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes all of the current user's temporary working transactions, then takes a new "SEC" run
    ''' number as m_SectionID. The rows are marked deleted and the whole table goes to
    ''' UpdateFoTempWorkingTrn. Call this before InsertRunTimeLimit so new rows carry the new
    ''' session.
    ''' </summary>
    Private Sub ClearAndRenewSession()
        Try

            Dim m_dtFoTempWorkingTrn As New RS_LimitEngine.DsProRskMo.FoTempWorkingTrnDataTable
            m_dtFoTempWorkingTrn = FendarenServices.LimitEngineService.GetFoTempWorkingTrnByUser(SecurityManager.CurrentUser.U_ID)
            For i As Integer = 0 To m_dtFoTempWorkingTrn.Rows.Count - 1
                m_dtFoTempWorkingTrn(i).Delete()
            Next
            FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(m_dtFoTempWorkingTrn)

            m_SectionID = FendarenServices.UtilityService.GetFendarenRunNo("SEC")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Always closes any open splash first so that two never stack. True then shows FormProcessing
    ''' over this control. CloseForm(False) does not throw when no splash is open, so calling with
    ''' False on its own is harmless.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try

            If bCaption Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
