' Loads a held swap position into the deal-entry controls, either on the interest-rate swap tab
' (index 0) or on the cross-currency tab (index 1). For each tab the handler opens FormIRSHolding.
' It takes the selected table from ReturnSelectedMethod, reading parcel, portfolio, mode and stock
' code back from that call. It filters the table and copies it, then passes the copy through
' IRSDTwithLimit. It checks that every row shares the same terms, fills the controls from the
' first row, computes per-row proceeds and binds the result to gcIRS. It keeps class-level state
' in DTVIRS or DTCCIRS, sFixFloat and the purchase-date fields, and reads the tab's transaction
' mode (sVTrnMode or sCTrnMode). When rows disagree, a GoTo reaches DataErrorHandling, which
' reports the problem and resets the tab.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Exception
Imports DevExpress.Export
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Partial Public Class UCRPIRSDealEntry
    Inherits XtraUserControl

    ''' <summary>
    ''' The locals below are passed empty into ReturnSelectedMethod and are only read after that
    ''' call, so the chosen holding supplies their values.
    ''' </summary>
    Private Sub btnListHolding_Click(sender As Object, e As EventArgs) Handles btnListHolding.Click

        Dim dtProcessDate As Date
        Dim sPortFolioID As String = ""
        Dim sParcelID As String = ""
        ' A bID of 0 filters the view by ParcelID and 1 filters it by qMasterID. Any other value
        ' sets no filter and leaves the ID label unchanged.
        Dim bID As Integer = 0 'by default show ParcelID
        Dim sStockCode As String = ""
        ' Sums the rows' UnitFaceValue before any sign change. Its sign later chooses FIX or FLO.
        Dim totalPrincipal As Double = 0
        ' Holds the validation message shown at DataErrorHandling.
        Dim sDealDataError As String = ""
        ' Records which tab was loading, so DataErrorHandling knows whether to call InitVIRS or
        ' InitCCIRS.
        Dim sDealPrinMethod As String = ""
        Try
            If xtcIRS.SelectedTabPageIndex = 0 Then
                ' The grid is emptied before the dialog, so a cancelled or empty selection leaves
                ' no stale rows on screen.
                gcIRS.DataSource = Nothing
                HandleCtrlEnable("IRS", "")
                sDealPrinMethod = "IRS"
                Dim FLH As New FormIRSHolding("IRS")
                ' The wait cursor is reset on both exits below, whether or not a table comes back.
                Me.Cursor = Cursors.WaitCursor
                FLH.ShowDialog()

                ' The previous table's rows are cleared before the field is pointed at the new
                ' result.
                If DTVIRS IsNot Nothing Then DTVIRS.Rows.Clear()
                DTVIRS = New DataTable
                DTVIRS = FLH.ReturnSelectedMethod(sParcelID, dtProcessDate, sPortFolioID, bID, sStockCode)
                ' A Nothing result ends the handler, leaving only the grid cleared and the
                ' controls disabled by HandleCtrlEnable.
                If DTVIRS Is Nothing Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Me.Cursor = Cursors.Default

                ' An empty view skips all loading, so the grid stays empty.
                If DTVIRS.DefaultView.Count > 0 Then

                    Select Case bID
                        Case 0
                            DTVIRS.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                            lblID.Text = MYLanguage.Col_ParcelID & ": " & sParcelID
                        Case 1
                            DTVIRS.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sPortFolioID)
                            lblID.Text = MYLanguage.Col_MasterID & ": " & sPortFolioID
                    End Select

                    Dim dtHolding As DataTable = New DataTable
                    ' ToTable copies only the filtered rows into a new table. The calculations
                    ' below therefore work on that copy, and DTVIRS is replaced with it only at
                    ' the end.
                    dtHolding = DTVIRS.DefaultView.ToTable()
                    Dim sCurrency As String = ""
                    sCurrency = FendarenServices.UtilityService.GetStockCurrency(sStockCode)

                    ' The row count is checked again after this call. When no rows remain,
                    ' InitVIRS resets the tab and the handler ends.
                    FendarenServices.RadarPortFolioService.IRSDTwithLimit(dtHolding, sStockCode, sCurrency, "S", 0, dtBizDate, False)
                    If dtHolding.Rows.Count = 0 Then
                        InitVIRS()
                        Exit Sub
                    End If

                    ' CummFV is added with a default of 0 so the mode loops below can always write
                    ' to it.
                    If Not dtHolding.Columns.Contains("CummFV") Then
                        Dim nColumn As DataColumn = New DataColumn("CummFV", GetType(Double)) With {.DefaultValue = 0}
                        dtHolding.Columns.Add(nColumn)
                    End If

                    ' Example with UnitFaceValue 1000000. Mode "F" gives CummFV 1000000 and
                    ' UnitFaceValue 0. Mode "S" gives CummFV 0 and UnitFaceValue -1000000. Both
                    ' modes add 1000000 to totalPrincipal and copy FixedRate into TranPrice. Any
                    ' other mode leaves the rows as they are and totalPrincipal at 0.
                    Select Case sVTrnMode
                        Case "F"
                            For i As Integer = 0 To dtHolding.Rows.Count - 1
                                dtHolding(i).Item("TranPrice") = dtHolding(i).Item("FixedRate")
                                dtHolding(i).Item("Adjustment") = 0
                                dtHolding(i).Item("CummFV") = dtHolding(i).Item("UnitFaceValue")

                                totalPrincipal += dtHolding(i).Item("UnitFaceValue")
                                dtHolding(i).Item("UnitFaceValue") = 0
                            Next

                        Case "S"
                            For i As Integer = 0 To dtHolding.Rows.Count - 1
                                dtHolding(i).Item("TranPrice") = dtHolding(i).Item("FixedRate")
                                dtHolding(i).Item("Adjustment") = 0
                                dtHolding(i).Item("CummFV") = 0

                                totalPrincipal += dtHolding(i).Item("UnitFaceValue")

                                dtHolding(i).Item("UnitFaceValue") = -dtHolding(i).Item("UnitFaceValue")
                            Next

                    End Select

                    txtStockCode.Text = sStockCode
                    cmbSettCurr.SetMyValue(sCurrency)
                    ' The counterparty is read from the derivative security record for the stock
                    ' code. An empty or "0" result throws, and the outer Catch passes the
                    ' exception to ExceptionPolicy.
                    Dim sCounterParty As String = FendarenServices.UtilityService.GetDesc("qCPCode", "aaDerSecurityPdf", "qStockCode", sStockCode, "")
                    If sCounterParty = "" Or sCounterParty = "0" Then
                        Throw New Exception(MYLanguage.Str_UnableToGetCP)
                    End If
                    cmbCounterParty.SetMyValue(sCounterParty)
                    If dtHolding.Rows.Count > 0 Then

                        ' Compares each row with the next one, so a run with no mismatch means
                        ' every row shares these terms. A single row runs no iterations. The first
                        ' differing field decides the message, and LCD and NCD report the same
                        ' fixing-date text.
                        For X As Integer = 0 To dtHolding.Rows.Count - 2

                            If dtHolding(X).Item("PurchaseYTM") <> dtHolding(X + 1).Item("PurchaseYTM") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFloatRate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("WSPrice") <> dtHolding(X + 1).Item("WSPrice") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFixedRate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("DayCountBasis") <> dtHolding(X + 1).Item("DayCountBasis") Then
                                sDealDataError = MYLanguage.Str_IRSDiffDayCountBasis
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("Frequency") <> dtHolding(X + 1).Item("Frequency") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFrequency
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("LCD") <> dtHolding(X + 1).Item("LCD") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFixingDate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("NCD") <> dtHolding(X + 1).Item("NCD") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFixingDate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("MaturityDate") <> dtHolding(X + 1).Item("MaturityDate") Then
                                sDealDataError = MYLanguage.Str_IRSDiffMaturityDate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("FloatIndex") <> dtHolding(X + 1).Item("FloatIndex") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFloatIndex
                                GoTo DataErrorHandling
                            End If
                        Next
                    End If

                    ' Row 0 now stands for every row, because the loop above found the shared
                    ' terms equal.
                    cmbFloatIndex.SetMyValue(dtHolding(0).Item("FloatIndex"))
                    calcLCDFloatRate.Value = dtHolding(0).Item("PurchaseYTM")
                    calcFixedRate.Value = dtHolding(0).Item("WSPrice")
                    cmbExcelBasis.SelectedIndex = dtHolding(0).Item("DayCountBasis")
                    txtFrequency.Text = dtHolding(0).Item("Frequency")
                    txtValCode.Text = dtHolding(0).Item("ValCode")
                    ' Tenor in months is 12 divided by Frequency, so Frequency 4 gives 3 and
                    ' Frequency 2 gives 6.
                    txtFixTenor.Text = 12 / dtHolding(0).Item("Frequency")
                    dtpLCD.EditValue = dtHolding(0).Item("LCD")
                    dtpNCD.EditValue = dtHolding(0).Item("NCD")
                    dtpValueDate.EditValue = dtHolding(0).Item("LCD")
                    ' dtPurchaseDate is a class field and is read later by the IRSInterest call in
                    ' the per-row loop.
                    dtPurchaseDate = CDate(dtHolding(0).Item("PurchaseDate"))
                    ' The country of the security picks the holiday calendar that GetWorkDay uses
                    ' below.
                    Dim sCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", sStockCode, "")
                    ' In mode "S" the date after next is pushed far out. Otherwise it is NCD plus
                    ' 12/Frequency months, adjusted by GetWorkDay; Frequency 2, for example, adds
                    ' six months to NCD before adjusting.
                    If sVTrnMode = "S" Then
                        dtpNNCD.EditValue = CDate("01-Jan-3000")
                    Else
                        dtpNNCD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 12 / CInt(txtFrequency.Text), CDate(dtHolding(0).Item("NCD"))), 0, sCountryID)
                    End If
                    dtpMaturityDate.EditValue = dtHolding(0).Item("MaturityDate")


                    ' A zero total, as in any mode other than "F" or "S", also selects FIX. Only a
                    ' positive sum of face values selects FLO.
                    If totalPrincipal <= 0 Then
                        cmbFixFloat.SelectedIndex = 0
                        sFixFloat = "FIX"
                    Else
                        cmbFixFloat.SelectedIndex = 1
                        sFixFloat = "FLO"
                    End If


                    ' The benchmark date is joined into the filter as text in the culture-neutral
                    ' yyyyMMdd form.
                    calcFloatRate.Value = CDbl(FendarenServices.UtilityService.GetDesc("Rate", "aaAAARateBenchmarkSdf", "qBenchmarkCode", dtHolding(0).Item("FloatIndex"), " And qDate = '" & CDate(dtpNCD.EditValue).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"))

                    Dim dblCumPV As Double = 0
                    Dim dblPV As Double = 0

                    ' In mode "F" CummFV holds the original face value. In other modes the negated
                    ' UnitFaceValue is used, which in mode "S" restores the positive original;
                    ' face -1000000 gives dblCumPV 1000000.
                    For X As Integer = 0 To dtHolding.Rows.Count - 1

                        If sVTrnMode = "F" Then
                            dblCumPV = dtHolding(X).Item("CummFV")
                        Else
                            dblCumPV = -dtHolding(X).Item("UnitFaceValue")
                        End If

                        ' Interest is computed only outside mode "B" and only when the last fixing
                        ' rate is non-zero. Otherwise SCNetProceed is set to 0.
                        If sVTrnMode <> "B" And calcLCDFloatRate.Value <> 0 Then
                            dblPV = FendarenServices.RadarPortFolioService.IRSInterest("", dblCumPV, calcLCDFloatRate.Value, calcFixedRate.Value, CDate(dtpNCD.EditValue), CDate(dtpLCD.EditValue), CDate(dtpNCD.EditValue), dtPurchaseDate, CDate(dtpMaturityDate.EditValue), cmbExcelBasis.SelectedIndex, txtFrequency.Text, cmbSettCurr.EditValue, False, Date.MinValue, 0)
                        Else
                            dblPV = 0
                        End If

                        dtHolding(X).Item("SCNetProceed") = dblPV
                        ' TranPrice was set to FixedRate for modes "F" and "S", so there it
                        ' compares the control's fixed rate with each row's own fixed rate.
                        dtHolding(X).Item("WSProfit") = CalcWSProfit(calcFixedRate.Value, dtHolding(X).Item("TranPrice"), dblCumPV, cmbSettCurr.EditValue)
                        Dim FundCurr As String = FendarenServices.UtilityService.GetFundCurrency(dtHolding(X).Item("qFundCode"))
                        Dim FXSource As Integer = 0
                        ' Each row's fund supplies its own FX source, so rows from different funds
                        ' can get rates from different sources. The rate converts fund currency to
                        ' settlement currency on the accounting date.
                        FXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", dtHolding(X).Item("qFundCode").ToString(), "")
                        dtHolding(X).Item("ExchgRateSF") = FendarenServices.UtilityService.GetExchangeRate(dtpAccDate.DateTime, FundCurr, cmbSettCurr.EditValue, 1, "T", 2, "", "", FXSource)
                    Next
                    ' AcceptChanges marks the edited rows unchanged before the copy is bound to
                    ' the grid.
                    dtHolding.AcceptChanges()
                    DTVIRS.Clear()
                    DTVIRS = dtHolding.DefaultView.ToTable
                    gcIRS.DataSource = DTVIRS
                    ' Controls are enabled for the loaded mode only after loading succeeds. Before
                    ' the dialog they were set with an empty mode.
                    HandleCtrlEnable("IRS", sVTrnMode)
                    CType(gcIRS.MainView, GridView).BestFitColumns()
                End If

            ElseIf xtcIRS.SelectedTabPageIndex = 1 Then
                HandleCtrlEnable("CRS", "")
                Dim intXRate As Integer = 1
                sDealPrinMethod = "CRS"

                ' In mode "S" intXRate is -1, which flips the sign of both principals in the
                ' per-row loop, and the principal-exchange box is checked. Modes other than "S"
                ' and "F" keep intXRate at 1 and leave the box as it was.
                If sCTrnMode = "S" Then
                    intXRate = -1
                    chkExchgPrincipal.Checked = True
                ElseIf sCTrnMode = "F" Then
                    intXRate = 1
                    chkExchgPrincipal.Checked = False
                End If

                gcIRS.DataSource = Nothing

                Dim FLH As New FormIRSHolding("CRS")
                Me.Cursor = Cursors.WaitCursor

                FLH.ShowDialog()
                DTCCIRS = New DataTable
                DTCCIRS = FLH.ReturnSelectedMethod(sParcelID, dtProcessDate, sPortFolioID, bID, sStockCode)

                If DTCCIRS Is Nothing Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Me.Cursor = Cursors.Default

                If DTCCIRS.DefaultView.Count > 0 Then
                    Select Case bID
                        Case 0
                            DTCCIRS.DefaultView.RowFilter = String.Format("ParcelID ='{0}'", sParcelID)
                            lblCID.Text = MYLanguage.Col_ParcelID & ": " & sParcelID
                        Case 1
                            DTCCIRS.DefaultView.RowFilter = String.Format("qMasterID ='{0}'", sPortFolioID)
                            lblCID.Text = MYLanguage.Col_MasterID & ": " & sPortFolioID
                    End Select

                    Dim dtHolding As DataTable = New DataTable
                    ' The filtered rows are copied again, so DTCCIRS changes only when it is
                    ' replaced at the end.
                    dtHolding = DTCCIRS.DefaultView.ToTable()

                    Dim sCurrency As String = ""
                    sCurrency = FendarenServices.UtilityService.GetStockCurrency(sStockCode)

                    ' As on the other tab, if no rows remain after this call, InitCCIRS resets the
                    ' tab and the handler ends.
                    FendarenServices.RadarPortFolioService.IRSDTwithLimit(dtHolding, sStockCode, sCurrency, "S", 0, dtBizDate, False)
                    If dtHolding.Rows.Count = 0 Then
                        InitCCIRS()
                        Exit Sub
                    End If


                    txtCStockCode.Text = sStockCode
                    cmbCSettCurr.SetMyValue(sCurrency)
                    Dim sCounterParty As String = FendarenServices.UtilityService.GetDesc("qCPCode", "aaDerSecurityPdf", "qStockCode", sStockCode, "")
                    If sCounterParty = "" Or sCounterParty = "0" Then
                        Throw New Exception(MYLanguage.Str_UnableToGetCP)
                    End If
                    cmbCCounterParty.SetMyValue(sCounterParty)
                    ' Checks the same kind of adjacent-row consistency, but on both legs' rates
                    ' and DerType. A fRefPrice mismatch and a PurchaseYTM mismatch give the same
                    ' settle-rate message.
                    If dtHolding.Rows.Count > 0 Then

                        For X As Integer = 0 To dtHolding.Rows.Count - 2
                            If dtHolding(X).Item("fRefPrice") <> dtHolding(X + 1).Item("fRefPrice") Then
                                sDealDataError = MYLanguage.Str_IRSDiffSettleRate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("PurchaseYTM") <> dtHolding(X + 1).Item("PurchaseYTM") Then
                                sDealDataError = MYLanguage.Str_IRSDiffSettleRate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("DayCountBasis") <> dtHolding(X + 1).Item("DayCountBasis") Then
                                sDealDataError = MYLanguage.Str_IRSDiffDayCountBasis
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("Frequency") <> dtHolding(X + 1).Item("Frequency") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFrequency
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("LCD") <> dtHolding(X + 1).Item("LCD") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFixingDate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("NCD") <> dtHolding(X + 1).Item("NCD") Then
                                sDealDataError = MYLanguage.Str_IRSDiffFixingDate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("MaturityDate") <> dtHolding(X + 1).Item("MaturityDate") Then
                                sDealDataError = MYLanguage.Str_IRSDiffMaturityDate
                                GoTo DataErrorHandling
                            ElseIf dtHolding(X).Item("DerType") <> dtHolding(X + 1).Item("DerType") Then
                                sDealDataError = MYLanguage.Str_IRSDiffCRSDerType
                                GoTo DataErrorHandling
                            End If
                        Next
                    End If

                    HandleCtrlEnable("CRS", sCTrnMode)

                    ' DerType sets each leg's fixed or float type: "3" is fixed/fixed, "4"
                    ' fixed/float, "5" float/fixed and "6" float/float. Fixed legs take their rate
                    ' from the row and float legs read the benchmark rate on NCD. In mode "S" no
                    ' rate is loaded, and any other DerType changes nothing here.
                    Select Case CStr(dtHolding(0).Item("DerType"))
                        Case "3"
                            cmbCFixFloat.SelectedIndex = 0
                            cmbCSwapFixFloat.SelectedIndex = 0
                            If sCTrnMode <> "S" Then
                                calcCRate.Value = dtHolding(0).Item("fRefPrice")
                                calcCSwapRate.Value = dtHolding(0).Item("PurchaseYTM")
                            End If

                        Case "4"
                            cmbCFixFloat.SelectedIndex = 0
                            cmbCSwapFixFloat.SelectedIndex = 1
                            cmbCSwapFloatIndex.SetMyValue(dtHolding(0).Item("SecFloatIndex"))
                            If sCTrnMode <> "S" Then
                                calcCRate.Value = dtHolding(0).Item("fRefPrice")
                                calcCSwapRate.Value = CDbl(FendarenServices.UtilityService.GetDesc("Rate", "aaAAARateBenchmarkSdf", "qBenchmarkCode", dtHolding(0).Item("SecFloatIndex"), " And qDate = '" & CDate(dtHolding(0).Item("NCD")).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"))

                            End If
                        Case "5"
                            cmbCFixFloat.SelectedIndex = 1
                            cmbCSwapFixFloat.SelectedIndex = 0
                            cmbCFloatIndex.SetMyValue(dtHolding(0).Item("FloatIndex"))
                            If sCTrnMode <> "S" Then
                                calcCSwapRate.Value = dtHolding(0).Item("PurchaseYTM")
                                calcCRate.Value = CDbl(FendarenServices.UtilityService.GetDesc("Rate", "aaAAARateBenchmarkSdf", "qBenchmarkCode", dtHolding(0).Item("FloatIndex"), " And qDate = '" & CDate(dtHolding(0).Item("NCD")).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"))

                            End If
                        Case "6"
                            cmbCFixFloat.SelectedIndex = 1
                            cmbCSwapFixFloat.SelectedIndex = 1
                            cmbCFloatIndex.SetMyValue(dtHolding(0).Item("FloatIndex"))
                            cmbCSwapFloatIndex.SetMyValue(dtHolding(0).Item("SecFloatIndex"))

                            If sCTrnMode <> "S" Then
                                calcCRate.Value = CDbl(FendarenServices.UtilityService.GetDesc("Rate", "aaAAARateBenchmarkSdf", "qBenchmarkCode", dtHolding(0).Item("FloatIndex"), " And qDate = '" & CDate(dtHolding(0).Item("NCD")).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"))
                                calcCSwapRate.Value = CDbl(FendarenServices.UtilityService.GetDesc("Rate", "aaAAARateBenchmarkSdf", "qBenchmarkCode", dtHolding(0).Item("SecFloatIndex"), " And qDate = '" & CDate(dtHolding(0).Item("NCD")).ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "'"))
                            End If
                    End Select
                    ' These last-fixing rates are always taken from the row, whatever the mode,
                    ' and they drive the interest calculation below.
                    calcCLCDRate.Value = dtHolding(0).Item("fRefPrice")
                    CalcCLCDSwapRate.Value = dtHolding(0).Item("PurchaseYTM")
                    cmbCCurrencyPair.SetMyValue(FendarenServices.UtilityService.GetDesc("qCurrencyPair", "aaDerSecurityPdf", "qStockCode", sStockCode, ""))
                    cmbCCurr.SetMyValue(FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaDerSecurityPdf", "qStockCode", sStockCode, ""))
                    txtCSwapCurr.Text = FendarenServices.UtilityService.GetDesc("qFloatCurrency", "aaDerSecurityPdf", "qStockCode", sStockCode, "")
                    cmbCExcelBasis.SelectedIndex = dtHolding(0).Item("DayCountBasis")
                    txtCFrequency.Text = dtHolding(0).Item("Frequency")
                    txtCValCode.Text = dtHolding(0).Item("ValCode")
                    txtCFixTenor.Text = 12 / dtHolding(0).Item("Frequency")
                    dtpCLCD.EditValue = dtHolding(0).Item("LCD")
                    dtpCNCD.EditValue = dtHolding(0).Item("NCD")
                    dtpCValueDate.EditValue = dtHolding(0).Item("LCD")
                    ' Deal and accounting dates are both set to the next coupon date of the
                    ' holding.
                    dtpCDealDate.EditValue = dtHolding(0).Item("NCD")
                    dtpCAccDate.EditValue = dtHolding(0).Item("NCD")
                    Dim sCCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", sStockCode, "")
                    ' In mode "S" the date after next is pushed far out. Otherwise it is NCD plus
                    ' 12/Frequency months, adjusted to a work day for the security's country.
                    If sCTrnMode = "S" Then
                        dtpCNNCD.EditValue = CDate("01-Jan-3000")
                    Else
                        dtpCNNCD.EditValue = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 12 / CInt(txtCFrequency.Text), CDate(dtHolding(0).Item("NCD"))), 0, sCCountryID)
                    End If
                    dtpCMaturityDate.EditValue = dtHolding(0).Item("MaturityDate")
                    ' dtCPurchaseDate is the class field passed to both IRSInterest calls in the
                    ' loop below.
                    dtCPurchaseDate = CDate(dtHolding(0).Item("PurchaseDate"))
                    ' Example in mode "S": UnitFaceValue 500 becomes -500 and SecondPrincipal 700
                    ' becomes -700. The swap exchange rate of each row is copied to FXExchgRate.
                    For X As Integer = 0 To dtHolding.Rows.Count - 1
                        Dim dblCurvePV As Double = 0
                        Dim dblCSwapCurvePV As Double = 0
                        dtHolding(X).Item("FXExchgRate") = dtHolding(X).Item("SwapExRate")
                        dtHolding(X).Item("UnitFaceValue") = intXRate * dtHolding(X).Item("UnitFaceValue")
                        dtHolding(X).Item("SecondPrincipal") = intXRate * dtHolding(X).Item("SecondPrincipal")

                        ' Interest is skipped in mode "B" or when both last-fixing rates are 0.
                        ' Each leg uses its own principal, rate and currency, and passes a fixed
                        ' rate of 0.
                        If sCTrnMode <> "B" And (calcCLCDRate.Value <> 0 Or CalcCLCDSwapRate.Value <> 0) Then
                            dblCurvePV = FendarenServices.RadarPortFolioService.IRSInterest("", dtHolding(X).Item("UnitFaceValue"), calcCLCDRate.Value, 0, CDate(dtpCNCD.EditValue), CDate(dtpCLCD.EditValue), CDate(dtpCNCD.EditValue), dtCPurchaseDate, CDate(dtpCMaturityDate.EditValue), cmbCExcelBasis.SelectedIndex, txtCFrequency.Text, cmbCCurr.EditValue, False, Date.MinValue, 0)
                            dblCSwapCurvePV = FendarenServices.RadarPortFolioService.IRSInterest("", dtHolding(X).Item("SecondPrincipal"), CalcCLCDSwapRate.Value, 0, CDate(dtpCNCD.EditValue), CDate(dtpCLCD.EditValue), CDate(dtpCNCD.EditValue), dtCPurchaseDate, CDate(dtpCMaturityDate.EditValue), cmbCExcelBasis.SelectedIndex, txtCFrequency.Text, txtCSwapCurr.Text, False, Date.MinValue, 0)

                        Else
                            dblCurvePV = 0
                            dblCSwapCurvePV = 0

                        End If

                        ' CheckState acts as a number here: Checked (1) adds the principal and
                        ' Unchecked (0) leaves interest only. In mode "S", with a checked box and
                        ' an IRSInterest result of 4, SCNetProceed is -500 + (-1 x 4) = -504.
                        dtHolding(X).Item("SCNetProceed") = dtHolding(X).Item("UnitFaceValue") * chkExchgPrincipal.CheckState + intXRate * dblCurvePV
                        dtHolding(X).Item("SwapNetProceed") = dtHolding(X).Item("SecondPrincipal") * chkExchgPrincipal.CheckState + intXRate * dblCSwapCurvePV

                    Next

                    ' DTCCIRS is replaced by a copy of the computed table, and that copy becomes
                    ' the grid's data source.
                    DTCCIRS.Clear()
                    DTCCIRS = dtHolding.DefaultView.ToTable
                    gcIRS.DataSource = DTCCIRS
                    CType(gcIRS.MainView, GridView).BestFitColumns()
                End If

            End If
            ' The normal path leaves here, so the error block below runs only when a validation
            ' GoTo jumps to it.
            Exit Sub
DataErrorHandling:
            ' The message combines the specific mismatch with a general parcel error under the
            ' validation header.
            MessageBox.Show(sDealDataError & vbCrLf & MYLanguage.Str_IRSParcelError, MYLanguage.Hdr_Validation, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The tab that was loading is reset, so no partly filled controls remain after the
            ' error.
            If sDealPrinMethod = "IRS" Then
                InitVIRS()
            ElseIf sDealPrinMethod = "CRS" Then
                InitCCIRS()

            End If
        Catch ex As Exception
            ' If the policy returns True the exception is rethrown to the caller. Otherwise it is
            ' treated as handled and the handler ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
