' Sets up a DevExpress user control for unit trust income distribution events, with an event-entry
' area, a manual distribution table and a daily distribution grid. Field initialisers read three
' settings from the service before the constructor runs. The constructor then attaches shared
' combo handlers, groups the entry controls, lists events for the business date, and calls the
' three initialise routines to reset each area. LoadIncomeDistEvent fills the entry controls from
' one stored event and enables them. While it writes, it holds the shared bCalc flag at False.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports FendarenClientCommon
Imports FendarenClientCommon.Utility
Imports FendarenClientCommon.CalculationBase
Imports FendarenClientCommon.ReportFunction
Imports FendarenClientCommon.MasterFunction
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenClientCommon.Exceptions.ExceptionHandling
Imports DevExpress.XtraEditors.Controls
Imports FendarenControls
Imports FendarenClientCommon.Win32Utility

Partial Public Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Each setting is looked up by its S_Name in the "_Setting" table when the instance is built,
    ''' before the constructor body runs; this value is implicitly converted from the trimmed string
    ''' to Double.
    ''' </summary>
    Dim dWTHTaxRate As Double = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "DistWTHTaxRate", "").ToString.Trim
    Dim sWTHTaxStockType As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "DistWTHTaxStockType", "").ToString.Trim
    ''' <summary>
    ''' Only the exact trimmed text "True" counts, because the constructor compares it with "="
    ''' against that literal.
    ''' </summary>
    Dim sTransferAgency As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "TransferAgency", "").ToString.Trim

    ''' <summary>
    ''' LoadIncomeDistEvent lowers this flag while it writes stored values into the controls and
    ''' raises it again on both success and error; Initialise also sets it to True.
    ''' </summary>
    Dim bCalc As Boolean = True
    Dim EventUnitTotal As Decimal = 0
    Dim GridUnitTotal As Decimal = 0


    ''' <summary>
    ''' One instance serves the whole control; ManualInitialise clears and rebuilds its schema in
    ''' place rather than creating a new table.
    ''' </summary>
    Dim DTManualIncDist As New DataTable()

    Public Sub New()
        InitializeComponent()

        ' The same three handlers are shared by all seven combos wired below, so each handler
        ' receives a different sender depending on which combo raised the event.
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.Spin, AddressOf CmbControl_Spin
        AddHandler cmbDistType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbDistType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbDistType.Spin, AddressOf CmbControl_Spin
        AddHandler cmbEventID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEventID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEventID.Spin, AddressOf CmbControl_Spin
        AddHandler cmbManualEventID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbManualEventID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbManualEventID.Spin, AddressOf CmbControl_Spin
        AddHandler cmbManualStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbManualStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbManualStockCode.Spin, AddressOf CmbControl_Spin
        AddHandler cmbDailyStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbDailyStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbDailyStockCode.Spin, AddressOf CmbControl_Spin
        AddHandler cmbCompanyID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCompanyID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCompanyID.Spin, AddressOf CmbControl_Spin

        ' These controls are switched on and off together through ControlsEnable. Totals such as
        ' calcTotDist and calcNetDist are not in the list, so they keep whatever enabled state the
        ' designer gave them.
        objNewEvent = New Object() {cmbStockCode, dtpEntitlementDate, dtpExDate, dtpAccDate, dtpPayDate, calcNAVBeforeDist, calcDistPerUnit, calcGDistPerUnit, calcNewUnitPrice, calcReInvestAmt, dtpReInvestDate, dtpReInvAccDate, calcTaxIncome, calcTaxRate, calcLocTaxation, calcForTaxation, calcNonAllowExp, calcNonTaxInc, calcDivEqualization, CalcWTHTaxAmt, cmbDistType, txtDescription, CmbCashEPF, cmbCompanyID}
        ' Holds the four reinvestment controls, all of which are also members of objNewEvent.
        objReInv = New Object() {calcNewUnitPrice, calcReInvestAmt, dtpReInvestDate, dtpReInvAccDate}

        chkNewEvent.CheckState = CheckState.Unchecked
        chkReinvest.CheckState = CheckState.Unchecked

        ' When the setting is anything else, the daily tab keeps its designer visibility.
        If sTransferAgency = "True" Then
            xtpDailyDistEvent.PageVisible = True
        End If

        ' The ex date must be set before ListEvent, which is passed this date converted with
        ' CDate.
        dtpGenExDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        ListEvent(CDate(dtpGenExDate.EditValue))

        ' These resets run after ListEvent, so the event list is filled before the entry fields
        ' are cleared.
        Initialise()
        ManualInitialise()
        DailyInitialise()
    End Sub

    ''-----------COMMON------------------
    Private Sub Initialise()
        Try
            ' The event combo is left enabled so the user can pick an event, while the fields it
            ' fills are disabled further down.
            Me.cmbEventID.SetMyValue("")
            Me.cmbEventID.Enabled = True
            Me.txtDescription.Text = ""
            Me.cmbDistType.SetMyValue("")
            Me.cmbCompanyID.SetMyValue("")

            ' Index 0 is the position LoadIncomeDistEvent uses for "CASH", so a reset form
            ' defaults to cash.
            Me.CmbCashEPF.SelectedIndex = 0
            Me.txtDistNo.Text = ""
            Me.cmbStockCode.EditValue = ""

            ' Each date picker fetches the business date with its own service call, which makes
            ' six calls per reset.
            Me.dtpExDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtpAccDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtpEntitlementDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtpPayDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtpReInvestDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtpReInvAccDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            Me.calcGDistPerUnit.Value = 0
            Me.calcTaxRate.Value = 0
            Me.CalcWTHTax.Value = 0
            Me.calcDivEqualization.Value = 0
            Me.calcTotDist.Value = 0
            Me.calcNAVBeforeDist.Value = 0
            Me.calcNewUnitPrice.Value = 0
            Me.calcTaxIncome.Value = 0
            Me.calcNonAllowExp.Value = 0
            Me.calcNonTaxInc.Value = 0
            Me.calcLocTaxation.Value = 0
            Me.calcForTaxation.Value = 0
            Me.txtStatus.Text = ""
            Me.calcReInvestAmt.Value = 0
            Me.calcTotUnits.Value = 0
            Me.calcReinvestUnit.Value = 0
            Me.calcWTHTaxUnit.Value = 0
            Me.CalcWTHTaxAmt.Value = 0
            Me.calcNetDist.Value = 0

            Me.chkReinvest.CheckState = CheckState.Unchecked

            Me.calcDistPerUnit.Value = 0

            chkDailySelectAll.Text = MainMdl.MYLanguage.Str_SelectAll
            chkDailyMonthly.Text = "Monthly (Remarks)"

            ' Keeps the entry fields read-only until LoadIncomeDistEvent finds an event and
            ' enables them.
            ControlsEnable(objNewEvent, False)


            bCalc = True
        Catch ex As Exception
            ' The exception policy decides whether to rethrow; when it returns False the error is
            ' swallowed and the method simply ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''-----------Manual Dist------------------
    Private Sub ManualInitialise()
        Try

            Me.dtpManualExDate.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.cmbManualEventID.SetMyValue("")
            Me.cmbManualStockCode.SetMyValue("")


            ' Reset removes rows, columns and the table name, so calling this again does not add
            ' duplicate columns.
            DTManualIncDist.Reset()
            DTManualIncDist.TableName = "DTManualIncDist"
            ' There are seventeen per-row columns; the eleven "Event_" columns below mirror the
            ' amount columns from UnitsBF through NetProceed.
            DTManualIncDist.Columns.Add("RowNum", GetType(Long))
            DTManualIncDist.Columns.Add("qFundCode", GetType(String))
            DTManualIncDist.Columns.Add("TradeDate", GetType(Date))
            DTManualIncDist.Columns.Add("AccDate", GetType(Date))
            DTManualIncDist.Columns.Add("PayDate", GetType(Date))
            DTManualIncDist.Columns.Add("DistMethod", GetType(String))
            DTManualIncDist.Columns.Add("UnitsBF", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistUnits", GetType(Decimal))
            DTManualIncDist.Columns.Add("GrossProceed", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistTaxableInc", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistLocalTax", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistForeignTax", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistNonAllowExp", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistNonTaxableInc", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistDE", GetType(Decimal))
            DTManualIncDist.Columns.Add("DistWTHTax", GetType(Decimal))
            DTManualIncDist.Columns.Add("NetProceed", GetType(Decimal))

            DTManualIncDist.Columns.Add("Event_UnitsBF", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistUnits", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_GrossProceed", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistTaxableInc", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistLocalTax", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistForeignTax", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistNonAllowExp", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistNonTaxableInc", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistDE", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_DistWTHTax", GetType(Decimal))
            DTManualIncDist.Columns.Add("Event_NetProceed", GetType(Decimal))

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''-----------END Manual Dist------------------

    ''-----------Daily Income Dist------------------
    Private Sub DailyInitialise()
        Try

            Me.cmbDailyStockCode.SetMyValue("")
            Me.dtpDailyExDateFrom.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Me.dtpDailyExDateTo.EditValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            ' Both daily check boxes start disabled, and nothing in this routine enables them
            ' again.
            Me.chkDailySelectAll.Enabled = False
            Me.chkDailyMonthly.Enabled = False

            ' Unbinding the grid clears any daily rows shown from an earlier search.
            gcDailyIncDist.DataSource = Nothing

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works through late binding on Object, so any element without an Enabled member fails at run
    ''' time. The exception goes to the policy, and controls earlier in the array keep the new
    ''' state.
    ''' </summary>
    Private Sub ControlsEnable(ByVal v_ControlsObj() As Object, ByVal v_bEnable As Boolean)
        Try
            For Each obj As Object In v_ControlsObj
                obj.Enabled = v_bEnable
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadIncomeDistEvent()
        Try
            ' An event ID text of exactly "N" ends the method before any lookup, so no field
            ' changes and bCalc is not touched.
            If cmbEventID.Text = "N" Then
                Exit Sub
            End If

            ' This flag is lowered before any control is written and must be restored on every
            ' exit path after this point.
            bCalc = False

            Dim dtIncomeDistEvent As FendarenServiceRef.RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable
            dtIncomeDistEvent = New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable()

            ' The lookup uses the combo's displayed text as the event ID, and only row 0 of the
            ' result is used.
            dtIncomeDistEvent = FendarenServices.RadarUTFService.GetIncomeDistEventByID(cmbEventID.Text)

            ' When no row comes back, the fields keep their previous values and their enabled
            ' state, and only bCalc is restored.
            If dtIncomeDistEvent.Rows.Count() > 0 Then
                cmbStockCode.SetMyValue(dtIncomeDistEvent(0).qStockCode)

                txtDescription.Text = dtIncomeDistEvent(0).Description
                cmbDistType.SetMyValue(dtIncomeDistEvent(0).DistType)
                cmbCompanyID.SetMyValue(dtIncomeDistEvent(0).qCompanyID)
                txtDistNo.Text = CStr(dtIncomeDistEvent(0).DistNo)
                ' Maps the stored text to the combo index: "ALL" gives 2, "CASH" gives 0, and any
                ' other value, including one in different case, gives 1.
                CmbCashEPF.SelectedIndex = CInt(IIf(dtIncomeDistEvent(0).CashEPF = "ALL", 2, IIf(dtIncomeDistEvent(0).CashEPF = "CASH", 0, 1)))

                dtpExDate.EditValue = dtIncomeDistEvent(0).ExDate

                dtpAccDate.EditValue = dtIncomeDistEvent(0).AccDate
                dtpEntitlementDate.EditValue = dtIncomeDistEvent(0).EntitlementDate
                dtpPayDate.EditValue = dtIncomeDistEvent(0).PaymentDate
                dtpReInvestDate.EditValue = dtIncomeDistEvent(0).ReInvestDate
                dtpReInvAccDate.EditValue = dtIncomeDistEvent(0).ReInvAccDate

                ' Some columns are converted with CDec before being assigned, while the others are
                ' assigned as they come from the row.
                calcDistPerUnit.Value = CDec(dtIncomeDistEvent(0).DistributionPerUnit)
                calcGDistPerUnit.Value = CDec(dtIncomeDistEvent(0).GrossDistPerUnit)
                calcTaxRate.Value = CDec(dtIncomeDistEvent(0).TaxRate)
                CalcWTHTax.Value = CDec(dtIncomeDistEvent(0).WTHTaxRate)
                calcDivEqualization.Value = dtIncomeDistEvent(0).DividendEqualization
                calcTotDist.Value = dtIncomeDistEvent(0).TotalDistribution
                calcNAVBeforeDist.Value = CDec(dtIncomeDistEvent(0).NAVBeforeDistribution)
                calcNewUnitPrice.Value = CDec(dtIncomeDistEvent(0).NewUnitPrice)
                calcTaxIncome.Value = dtIncomeDistEvent(0).TaxableIncome
                calcNonAllowExp.Value = dtIncomeDistEvent(0).NonAllowableExp
                calcNetDist.Value = dtIncomeDistEvent(0).NetDistAmount
                calcNonTaxInc.Value = dtIncomeDistEvent(0).NonTaxableInc
                calcLocTaxation.Value = dtIncomeDistEvent(0).LocalTaxation
                calcForTaxation.Value = dtIncomeDistEvent(0).ForeignTaxation
                txtStatus.Text = dtIncomeDistEvent(0).Status
                calcReInvestAmt.Value = dtIncomeDistEvent(0).ReinvestAmt
                calcTotUnits.Value = dtIncomeDistEvent(0).TotalUnits
                calcReinvestUnit.Value = dtIncomeDistEvent(0).ReinvestUnit
                calcWTHTaxUnit.Value = dtIncomeDistEvent(0).WTHTaxUnit
                CalcWTHTaxAmt.Value = dtIncomeDistEvent(0).WTHTaxAmt

                ' The entry controls are enabled only after every field has been filled from the
                ' stored row.
                ControlsEnable(objNewEvent, True)

            End If

            bCalc = True

        Catch ex As Exception
            ' bCalc is restored here too, so a failed load does not leave it False.
            bCalc = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
