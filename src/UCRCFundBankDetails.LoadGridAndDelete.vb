' Loads, recalculates and shows per-fund bank cash positions for one currency in a DevExpress
' grid, and lets the user delete the saved bank detail rows for that currency. LoadGrid fetches
' bank detail rows from the service, adds computed columns, fills them, then overlays any saved
' per-fund figures before binding the table and ordering the columns. When iInsuranceCapType is 3,
' cash from CreditLimit 0 funds is swept into a running total that CreditLimit 1 funds receive as
' CapitalInOut. The load event sets the currency and group pickers before the first LoadGrid.
' Deleting and turning on projection both go back through LoadGrid, and _projectionLoaded tells
' the checkbox handler whether a reload is needed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports System.Collections.Generic
Imports DevExpress.XtraGrid
Partial Public Class UCRCFundBankDetails
    Inherits XtraUserControl

    ''' <summary>
    ''' Rebuilds the whole grid table from service data on every call. The order of steps matters:
    ''' base rows, then projection totals, then the sweep, then unsettled amounts, then saved
    ''' figures, then a final pass for CreditLimit 1 rows. Each later step reads values the earlier
    ''' ones wrote.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            ' Runs only for that company ID. It passes the three option checkboxes and runs before
            ' any of the reads below.
            If g_CurrentCompanyID = "KB" Then
                FendarenServiceRef.FendarenServices.RadarCashService.FENNODEXCashFlowInsertDeleteCCCBRPFP(ceTodayPlacement.Checked, ceCBCC.Checked, ceExcludeUnsettle.Checked)
            End If
            Dim dblTotalCashAvail As Double = 0D
            ' If validation fails, nothing below runs and the grid keeps whatever it showed
            ' before.
            If dvpLoad.Validate Then
                Dim strCountryCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", CmbCurrency.Text, "")
                ' D1, D2 and D3 come from GetWorkDay with offsets 1, 2 and 3 from the business
                ' date, using the country code looked up for the chosen currency. D1 to D3 bounds
                ' the projection query, and all three are passed to BuildProjectionMap.
                Dim D1 As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), 1, strCountryCode)
                Dim D2 As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), 2, strCountryCode)
                Dim D3 As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), 3, strCountryCode)

                Dim DTCaproSum As New DataTable
                Dim intFXindicator As Integer = 0
                Dim bProjection As Boolean = ceCashProjection.Checked
                ' The FX indicator is 0 only when the chosen currency equals the global currency,
                ' so the default currency set in the load event gives 0.
                If CmbCurrency.Text = FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency Then
                    intFXindicator = 0
                Else
                    intFXindicator = 1
                End If
                If bProjection Then
                    DTCaproSum = FendarenServiceRef.FendarenServices.RadarCashService.GetCashProjectionSummaryTotalSumSameDate("%%", D1, D3, intFXindicator)
                End If
                Dim DtResult As New FendarenServiceRef.RS_RadarCash.DsProCshFo.sp_GenRCBankDetailDataTable
                ' "%%" acts as a match-all filter for the string criteria. The two dates are
                ' GetBoBizDate with offsets 0 and -1.
                DtResult = FendarenServiceRef.FendarenServices.RadarCashService.GetRCBankDetails(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0), FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, -1), "%%", "%%", "%%", 0, CmbCurrency.Text)
                ' These columns exist only on the client table and hold DBNull until the loop
                ' below sets them. Later arithmetic on them depends on that loop running first.
                DtResult.Columns.Add(New DataColumn("Select", GetType(Boolean)))
                DtResult.Columns.Add(New DataColumn("AdditionalCash", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("CapitalInOut", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("ActualBankBalance", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("EffectiveBankBalance", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("CashAvailable", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("Unsettle", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("CPT1", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("CPT2", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("CPT3", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("CPTT", GetType(Decimal)))
                DtResult.Columns.Add(New DataColumn("GroupID", GetType(String)))

                ' Single quotes are doubled because the value is spliced into the quoted filter
                ' fragment passed to GetDesc.
                Dim strGroupAttribute As String = Convert.ToString(cmbGroup.EditValue).Replace("'", "''")
                Dim strDesc As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAARptAttributeSdf", "qRptAttGrp", "CSHFLOWGROUP", " and Attribute = '" & strGroupAttribute & "'")
                Dim strGroupFromAttribute As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Value", "aaAAARptAttributeSdf", "qRptAttGrp", "CSHFLOWGROUP", " and Attribute = '" & strGroupAttribute & "'")
                Dim mapFundInfo As Dictionary(Of String, DataRow) = GetFundInfoMap(strGroupFromAttribute)
                ' Case-insensitive map that stays empty when projection is off, so
                ' ApplyProjectionTotals then receives no entries.
                Dim mapProjection As New Dictionary(Of String, Decimal())(StringComparer.OrdinalIgnoreCase)
                If bProjection Then
                    mapProjection = BuildProjectionMap(DTCaproSum, CmbCurrency.Text, D1, D2, D3)
                End If
                ' Records whether this load fetched projection data. The projection checkbox
                ' handler reads it to decide between a full reload and just showing columns.
                _projectionLoaded = bProjection

                ' A group value of "0" groups the grid by trustee. Any other value groups by
                ' GvGroup, captioned with the description read for that attribute.
                If strGroupFromAttribute = "0" Then
                    GvGroup.GroupIndex = -1
                    GvGroup.Visible = False
                    GvTrustee.Visible = True
                    GvTrustee.GroupIndex = 0
                Else
                    GvTrustee.GroupIndex = -1
                    GvTrustee.Visible = False
                    GvGroup.Visible = True
                    GvGroup.GroupIndex = 0
                    GvGroup.Caption = strDesc
                End If

                ' First pass: zero every computed column, take GroupID from fund info (default
                ' "0"), and work out CashAvailable from the fetched balances and flows.
                For i As Integer = 0 To DtResult.Rows.Count - 1
                    DtResult(i)("Select") = True
                    DtResult(i)("AdditionalCash") = 0
                    DtResult(i)("CapitalInOut") = 0
                    DtResult(i)("ActualBankBalance") = 0
                    DtResult(i)("EffectiveBankBalance") = 0
                    DtResult(i)("CashAvailable") = 0
                    DtResult(i)("Unsettle") = 0
                    DtResult(i)("CPT1") = 0
                    DtResult(i)("CPT2") = 0
                    DtResult(i)("CPT3") = 0
                    DtResult(i)("CPTT") = 0
                    DtResult(i)("GroupID") = CStr(GetFundInfoValue(mapFundInfo, DtResult(i).qFundCode, "GroupID", "0"))
                    ' ActualBankBalance was just set to 0, so in this pass EffectiveBankBalance
                    ' always takes GLBankBalance. Only the saved-figure pass below can make the
                    ' other branch apply.
                    If DtResult(i)("ActualBankBalance") = 0 Then
                        DtResult(i)("EffectiveBankBalance") = DtResult(i)("GLBankBalance")
                    Else
                        DtResult(i)("EffectiveBankBalance") = DtResult(i)("ActualBankBalance")
                    End If
                    ' CashAvailable = AdditionalCash + CapitalInOut + EffectiveBankBalance +
                    ' InFlow + OutFlow. OutFlow is added as stored, not subtracted.
                    DtResult(i)("CashAvailable") = DtResult(i)("AdditionalCash") + DtResult(i)("CapitalInOut") + DtResult(i)("EffectiveBankBalance") + DtResult(i)("InFlow") + DtResult(i)("OutFlow")
                    ApplyProjectionTotals(DtResult(i), mapProjection, DtResult(i).qFundCode)
                    ' A missing CreditLimit is filled from fund info with default 0. This must
                    ' happen before the sweep test below compares it.
                    If DBNull.Value.Equals(DtResult(i)("CreditLimit")) Then
                        DtResult(i)("CreditLimit") = GetFundInfoValue(mapFundInfo, DtResult(i).qFundCode, "CreditLimit", 0)
                    End If

                    ' Sweep: a CreditLimit 0 fund gives all its cash away. Example: GL 500, InFlow
                    ' 100, OutFlow -50 gives CashAvailable 550. CapitalInOut becomes -550, the
                    ' total grows by 550, and the recomputed CashAvailable is 0.
                    If iInsuranceCapType = 3 And DtResult(i)("CreditLimit") = 0 Then
                        DtResult(i)("CapitalInOut") = -DtResult(i)("CashAvailable")
                        dblTotalCashAvail = DtResult(i)("CashAvailable") + dblTotalCashAvail
                        DtResult(i)("CashAvailable") = DtResult(i)("AdditionalCash") + DtResult(i)("CapitalInOut") + DtResult(i)("EffectiveBankBalance") + DtResult(i)("InFlow") + DtResult(i)("OutFlow")
                    End If
                Next
                ' Runs only after the first loop has finished, so the sweep total holds every
                ' CreditLimit 0 fund before any CreditLimit 1 fund receives it. CPTT is then the
                ' three projection buckets plus CashAvailable.
                For i As Integer = 0 To DtResult.Rows.Count - 1
                    If iInsuranceCapType = 3 And DtResult(i)("CreditLimit") = 1 Then
                        DtResult(i)("CapitalInOut") = dblTotalCashAvail
                        DtResult(i)("CashAvailable") = DtResult(i)("AdditionalCash") + DtResult(i)("CapitalInOut") + DtResult(i)("EffectiveBankBalance") + DtResult(i)("InFlow") + DtResult(i)("OutFlow")
                    End If
                    DtResult(i)("CPTT") = DtResult(i)("CPT1") + DtResult(i)("CPT2") + DtResult(i)("CPT3") + DtResult(i)("CashAvailable")
                Next

                ' Fund-code lookup into DtResult rows. The unsettled and saved-figure passes use
                ' it to update rows in place.
                Dim mapResultRows As Dictionary(Of String, DataRow) = BuildRowMap(DtResult, "qFundCode")

                If ceExcludeUnsettle.Checked Then
                    Dim tblUnsettle As New FendarenServiceRef.RS_RadarCash.DsProCshBo.aaAAACashFlowTrnDataTable
                    ' Fetches cash flow rows for settlement flag -2 in the chosen currency. Each
                    ' one adds AmountSC to Unsettle only when its fund is in the grid and its
                    ' StockCurrency matches the row's currency.
                    tblUnsettle = FendarenServiceRef.FendarenServices.RadarCashService.GetCashFlowBySettlementLegFlagCurr(-2, CmbCurrency.EditValue)
                    If tblUnsettle.Rows.Count > 0 Then
                        For i As Integer = 0 To tblUnsettle.Rows.Count - 1
                            Dim strFundCode As String = tblUnsettle(i).qFundCode
                            If mapResultRows.ContainsKey(strFundCode) AndAlso mapResultRows(strFundCode)("qCurrencyCode").ToString = tblUnsettle(i).StockCurrency Then
                                mapResultRows(strFundCode)("Unsettle") = CDec(mapResultRows(strFundCode)("Unsettle")) + CDec(tblUnsettle(i).AmountSC)
                            End If
                        Next
                        ' CPTT gains Unsettle only when unsettled rows were found. Otherwise CPTT
                        ' stays as set above, where Unsettle is 0 anyway.
                        For i As Integer = 0 To DtResult.Rows.Count - 1
                            DtResult(i)("CPTT") = DtResult(i)("CPT1") + DtResult(i)("CPT2") + DtResult(i)("CPT3") + DtResult(i)("CashAvailable") + DtResult(i)("Unsettle")
                        Next
                    End If
                End If
                ' When checkDataExistence reports saved figures, they override the fetched ones
                ' and the label switches to the saved-view text.
                If checkDataExistence() Then
                    lblNewEdit.Text = MYLanguage.Lbl_CashFlowDisplayOld
                    Dim FoundStr As New FendarenServiceRef.RS_CashService.DsProCshFo._FoCshBankDetailDataTable
                    FoundStr = FendarenServiceRef.FendarenServices.CashService.GetFoCshBankDetail("%%", CmbCurrency.Text)
                    ' The sweep total keeps amounts from funds without saved adjustments; each
                    ' recomputed row first takes back its earlier amount. The pass below then
                    ' hands that total to CreditLimit 1 rows.
                    If FoundStr.Rows.Count > 0 Then
                        ' Null saved amounts become 0 so the additions below never meet DBNull.
                        For i As Integer = 0 To FoundStr.Rows.Count - 1
                            Dim bExisted As Boolean = False
                            Dim strFundCode As String = FoundStr(i)("qFundCode").ToString
                            If DBNull.Value.Equals(FoundStr(i)("AdditionalCash")) Then
                                FoundStr(i)("AdditionalCash") = 0
                            End If
                            If DBNull.Value.Equals(FoundStr(i)("CapitalInOut")) Then
                                FoundStr(i)("CapitalInOut") = 0
                            End If
                            If DBNull.Value.Equals(FoundStr(i)("ActualBankBalance")) Then
                                FoundStr(i)("ActualBankBalance") = 0
                            End If
                            ' Fund already in the grid: overlay the saved AdditionalCash and
                            ' ActualBankBalance, then redo the same CashAvailable and sweep steps
                            ' as the first pass.
                            If mapResultRows.ContainsKey(strFundCode) Then
                                Dim DrResult As DataRow = mapResultRows(strFundCode)
                                DrResult("AdditionalCash") = FoundStr(i)("AdditionalCash")
                                If DBNull.Value.Equals(DrResult("CreditLimit")) Then
                                    DrResult("CreditLimit") = GetFundInfoValue(mapFundInfo, strFundCode, "CreditLimit", 0)
                                End If
                                If DBNull.Value.Equals(DrResult("ActualBankBalance")) Then
                                    DrResult("ActualBankBalance") = 0
                                End If
                                If iInsuranceCapType = 3 And DrResult("CreditLimit") = 0 Then
                                    dblTotalCashAvail = dblTotalCashAvail + DrResult("CapitalInOut")
                                End If
                                ' Under type 3, CreditLimit 0 and 1 rows drop their saved
                                ' CapitalInOut. Their value comes from the sweep instead, either
                                ' re-derived just below or assigned in the final pass.
                                If DrResult("CreditLimit") < 2 And iInsuranceCapType = 3 Then
                                    DrResult("CapitalInOut") = 0
                                Else
                                    DrResult("CapitalInOut") = FoundStr(i)("CapitalInOut")
                                End If
                                DrResult("ActualBankBalance") = FoundStr(i)("ActualBankBalance")
                                If DrResult("ActualBankBalance") = 0 Then
                                    DrResult("EffectiveBankBalance") = DrResult("GLBankBalance")
                                Else
                                    DrResult("EffectiveBankBalance") = DrResult("ActualBankBalance")
                                End If
                                DrResult("CashAvailable") = DrResult("AdditionalCash") + DrResult("CapitalInOut") + DrResult("EffectiveBankBalance") + DrResult("InFlow") + DrResult("OutFlow")
                                If iInsuranceCapType = 3 And DrResult("CreditLimit") = 0 Then
                                    DrResult("CapitalInOut") = -DrResult("CashAvailable")
                                    dblTotalCashAvail = DrResult("CashAvailable") + dblTotalCashAvail
                                    DrResult("CashAvailable") = DrResult("AdditionalCash") + DrResult("CapitalInOut") + DrResult("EffectiveBankBalance") + DrResult("InFlow") + DrResult("OutFlow")
                                End If
                                ' Unlike the first pass, CPTT here includes Unsettle because the
                                ' unsettled amounts are already in the row.
                                DrResult("CPTT") = DrResult("CPT1") + DrResult("CPT2") + DrResult("CPT3") + DrResult("CashAvailable") + DrResult("Unsettle")
                                bExisted = True
                            End If
                            ' Saved fund not in the fetched result: add a row built from the saved
                            ' amounts and fund info. Its stored CashAvailable and
                            ' EffectiveBankBalance are used as they stand, and it does not join
                            ' the sweep total.
                            If Not bExisted Then
                                Dim row As DataRow = DtResult.NewRow
                                row("qFundCode") = strFundCode
                                row("qCurrencyCode") = FoundStr(i)("qCurrencyCode")
                                row("PlaceFlag") = FoundStr(i)("PlaceFlag")
                                row("FundName") = CStr(GetFundInfoValue(mapFundInfo, strFundCode, "FundName", ""))
                                row("qCPCode") = CStr(GetFundInfoValue(mapFundInfo, strFundCode, "qCPCode", ""))
                                row("GLBankBalance") = FoundStr(i)("GLBankBalance")
                                row("InFlow") = FoundStr(i)("InFlow")
                                row("OutFlow") = FoundStr(i)("OutFlow")
                                row("CreditLimit") = GetFundInfoValue(mapFundInfo, strFundCode, "CreditLimit", 0)
                                row("Select") = True
                                row("AdditionalCash") = FoundStr(i)("AdditionalCash")
                                row("CapitalInOut") = FoundStr(i)("CapitalInOut")
                                row("ActualBankBalance") = FoundStr(i)("ActualBankBalance")
                                row("EffectiveBankBalance") = FoundStr(i)("EffectiveBankBalance")
                                row("CashAvailable") = FoundStr(i)("CashAvailable")
                                row("GroupID") = CStr(GetFundInfoValue(mapFundInfo, strFundCode, "GroupID", "0"))
                                ApplyProjectionTotals(row, mapProjection, strFundCode)
                                row("CPTT") = row("CPT1") + row("CPT2") + row("CPT3") + row("CashAvailable")
                                DtResult.Rows.Add(row)
                                ' Registering the new row means a later saved row with the same
                                ' fund code updates it instead of adding another.
                                mapResultRows(strFundCode) = row
                            End If
                        Next
                    End If
                Else
                    lblNewEdit.Text = MYLanguage.Lbl_CashDisplay
                End If
                ' Final pass for CreditLimit 1 rows, using the total after saved figures. The old
                ' CashAvailable is taken out of CPTT, CapitalInOut is replaced, and the new
                ' CashAvailable is added back, so projection buckets and Unsettle stay. Example:
                ' CPTT 900, old CashAvailable 300, total 550, other terms summing to 200.
                ' CashAvailable becomes 750 and CPTT becomes 1350.
                For i As Integer = 0 To DtResult.Rows.Count - 1
                    If iInsuranceCapType = 3 And DtResult(i)("CreditLimit") = 1 Then
                        DtResult(i)("CPTT") = DtResult(i)("CPTT") - DtResult(i)("CashAvailable")
                        DtResult(i)("CapitalInOut") = dblTotalCashAvail
                        DtResult(i)("CashAvailable") = DtResult(i)("AdditionalCash") + DtResult(i)("CapitalInOut") + DtResult(i)("EffectiveBankBalance") + DtResult(i)("InFlow") + DtResult(i)("OutFlow")
                        DtResult(i)("CPTT") = DtResult(i)("CPTT") + DtResult(i)("CashAvailable")
                    End If
                Next
                GCBank.Enabled = True
                ' Clearing the source first makes the grid rebind to the new table, not keep the
                ' old column set.
                GCBank.DataSource = Nothing
                GCBank.DataSource = DtResult
                GvBank.BestFitColumns()
                ' Fixed order for the first twelve columns. The Unsettle and projection columns
                ' are placed after them below.
                GvSelect.VisibleIndex = 0
                GvFundName.VisibleIndex = 1
                GvFund.VisibleIndex = 2
                GvCurrency.VisibleIndex = 3
                GvAdditionalCash.VisibleIndex = 4
                GvCapitalInOut.VisibleIndex = 5
                GvActualBankBalance.VisibleIndex = 6
                GvGLBankBalance.VisibleIndex = 7
                GvEffectiveBankBalance.VisibleIndex = 8
                GvInflow.VisibleIndex = 9
                GvOutflow.VisibleIndex = 10
                GvCashAvailable.VisibleIndex = 11
                ' Projection columns are shown at width 121 and follow Unsettle when it is visible
                ' (indexes 13 to 16). Without Unsettle they start at 12. This layout is repeated
                ' in the projection checkbox handler.
                If ceCashProjection.Checked Then
                    GvT1.Visible = True
                    GvT2.Visible = True
                    GvT3.Visible = True
                    GvTTotal.Visible = True

                    GvT1.Width = 121
                    GvT2.Width = 121
                    GvT3.Width = 121
                    GvTTotal.Width = 121
                    If ceExcludeUnsettle.Checked Then
                        GvUnsettle.VisibleIndex = 12
                        GvT1.VisibleIndex = 13
                        GvT2.VisibleIndex = 14
                        GvT3.VisibleIndex = 15
                        GvTTotal.VisibleIndex = 16
                    Else
                        GvUnsettle.Visible = False
                        GvT1.VisibleIndex = 12
                        GvT2.VisibleIndex = 13
                        GvT3.VisibleIndex = 14
                        GvTTotal.VisibleIndex = 15
                    End If
                Else
                    GvT1.Visible = False
                    GvT2.Visible = False
                    GvT3.Visible = False
                    GvTTotal.Visible = False
                    If ceExcludeUnsettle.Checked Then
                        GvUnsettle.VisibleIndex = 12
                    Else
                        GvUnsettle.Visible = False
                    End If
                End If
                ' Init runs only after binding and layout. Its effect is not shown here.
                Init()
                btnAddNew.Enabled = True
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the named exception-handling policy asks for it.
            ' Otherwise it is handled there and the grid keeps its previous state.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' On first show, set the currency and group pickers before the first grid load, so LoadGrid
    ''' reads both values.
    ''' </summary>
    Private Sub UCRCFundBankDetails_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The currency starts at the company's GlobalCurrency setting, so the first load runs
            ' with FX indicator 0.
            CmbCurrency.SetMyValue(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency"))
            ' The default group is the CSHFLOWGROUP attribute stored for fund code MAIN.
            Dim strValue As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Attribute", "aaAAARptAttributeSdf", "qRptAttGrp", "CSHFLOWGROUP", " and qFundCode = 'MAIN'")
            cmbGroup.SetMyValue(strValue)
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes confirmation, deletes every saved bank detail row for the chosen currency across
    ''' all funds, then reloads.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            Dim _Msg As DialogResult = MessageBox.Show(MYLanguage.Str_ConfirmDeleteCashFlow, MYLanguage.Str_Delete, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If _Msg = DialogResult.Yes Then
                Dim DtResult As New FendarenServiceRef.RS_RadarCash.DsProCshFo._FoCshBankDetailDataTable
                DtResult = FendarenServiceRef.FendarenServices.RadarCashService.Get_FoCshBankDetailByFund_Currency("%%", CmbCurrency.Text)
                ' Rows are only marked deleted here. The removal reaches storage through the
                ' Update call that receives the same table.
                For Each dr As FendarenServiceRef.RS_RadarCash.DsProCshFo._FoCshBankDetailRow In DtResult
                    dr.Delete()
                Next
                FendarenServiceRef.FendarenServices.RadarCashService.Update_FoCshBankDetail(DtResult)
                ' The reload happens after the update, so checkDataExistence and the saved-figure
                ' pass see the data as it is after the delete.
                LoadGrid()
                MessageBox.Show(strDone, strDone, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Checking the box reloads only if the last load skipped projection data; otherwise it only
    ''' shows and arranges the columns already filled.
    ''' </summary>
    Private Sub ceCashProjection_CheckedChanged(sender As Object, e As EventArgs) Handles ceCashProjection.CheckedChanged
        ' Without a reload, CPT1 to CPT3 would still hold the zeros set when projection was off.
        If ceCashProjection.Checked AndAlso Not _projectionLoaded Then
            LoadGrid()
        ElseIf ceCashProjection.Checked Then
            GvT1.Visible = True
            GvT2.Visible = True
            GvT3.Visible = True
            GvTTotal.Visible = True

            GvT1.Width = 121
            GvT2.Width = 121
            GvT3.Width = 121
            GvTTotal.Width = 121
            If ceExcludeUnsettle.Checked Then
                GvUnsettle.VisibleIndex = 12
                GvT1.VisibleIndex = 13
                GvT2.VisibleIndex = 14
                GvT3.VisibleIndex = 15
                GvTTotal.VisibleIndex = 16
            Else
                GvUnsettle.Visible = False
                GvT1.VisibleIndex = 12
                GvT2.VisibleIndex = 13
                GvT3.VisibleIndex = 14
                GvTTotal.VisibleIndex = 15
            End If
        Else
            ' Unchecking only hides the projection columns. The Unsettle column and the CPTT
            ' values stay as the last load left them.
            GvT1.Visible = False
            GvT2.Visible = False
            GvT3.Visible = False
            GvTTotal.Visible = False
        End If
    End Sub

    Private Sub cmbGroup_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles cmbGroup.ProcessNewValue
    End Sub
End Class
