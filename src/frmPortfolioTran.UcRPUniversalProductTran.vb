' Sets up a user control that books one product transaction across several funds, keeping one grid
' row per fund in an in-memory table. The constructor reads the business date and global currency
' from the service layer, sets the default state flags, wires shared handlers onto the lookup
' combos and builds the grid's table. Initialise later returns every input and that table to the
' same starting state. Veto results come from the limit engine per fund code, are written back
' into each grid row, and leave the last result in bVeto.
Imports FendarenControls.clsFunction
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports Newtonsoft.Json

Partial Public Class UcRPUniversalProductTran
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        dtBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        sGlobalCurr = FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency()
        ' The country lookup is keyed on the currency fetched just above, so these two calls must
        ' stay in this order.
        sGlobalCountryCode = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurr, "")
        DTUPT = New DataTable()
        bNew = True
        bCalc = False
        sParcelID = ""
        sTrnCode = "GO"
        iSign = 1
        bVeto = True
        dTotalUnit = 0
        bLimitCheck = True
        bThreshold = True
        sTrnMode = "B"
        bStockCodeCreated = False

        InitializeComponent()
        ApplyUIText()

        ' Row colouring runs through ChgRowColor each time the grid paints a row.
        AddHandler gvUPT.RowStyle, AddressOf ChgRowColor

        ' All nine lookup combos share one ProcessNewValue handler and, below, one ButtonPressed
        ' handler, so a change to either handler affects every combo.
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbDerType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbValMethod.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbInvType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbRiskCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbTradeCP.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbPmtFormula.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbAssetAccType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCurrency.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbDerType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbValMethod.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbInvType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbRiskCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbTradeCP.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbPmtFormula.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbAssetAccType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCurrency.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' These arrays group controls so later code can act on a whole set at once; sets overlap,
        ' for example dtpTradeDate is in objComCtrl, objClose and objEdit.
        objOptionalCtrl = New Object() {mmRemarks, dtpLCD, dtpNCD, cmbExcelBasis, txtFrequency, dtpFirstPmtDate, cmbPmtFormula, txtInterestRate}
        objComCtrl = New Object() {txtNewStockCode, cmbStockCode, mmStockName, cmbCurrency, cmbDerType, cmbAssetAccType, cmbParcelAve, cmbValMethod, cmbInvType, dtpTradeDate, dtpSettleDate, dtpAccDate, dtpMaturityDate, cmbRiskCP, cmbTradeCP, txtUnit, txtPrice, txtCost, txtExpenses, txtProceed, txtYield}
        objClose = New Object() {dtpTradeDate, dtpSettleDate, dtpAccDate, txtUnit, txtPrice, txtExpenses, txtCost, txtProceed, txtYield, dtpNCD, dtpLCD, mmRemarks}
        objEdit = New Object() {cmbParcelAve, cmbValMethod, cmbInvType, dtpTradeDate, dtpAccDate, dtpSettleDate, dtpMaturityDate, cmbTradeCP, dtpLCD, dtpNCD, dtpFirstPmtDate, txtPrice, txtYield}

        ' AddNewGridRow writes to columns by name, so those columns must exist before any row is
        ' added.
        AddDefaultColumns(DTUPT)
        DTUPT.TableName = "UPTTran"
        cmbTranType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' bCalc is cleared first and set again only at the end, so it stays False while the controls
    ''' below are reset.
    ''' </summary>
    Private Sub Initialise()
        bCalc = False
        ' The grid is unbound before its table is swapped for a new, empty one.
        gcUPT.DataSource = Nothing
        DTUPT = New DataTable()
        AddDefaultColumns(DTUPT)
        DTUPT.TableName = "UPTTran"

        cmbDerType.SetMyValue("")
        cmbStockCode.SetMyValue("")
        mmStockName.Text = ""
        cmbParcelAve.SelectedIndex = 0
        cmbValMethod.SetMyValue("")
        cmbInvType.SetMyValue("")
        txtNewStockCode.Text = ""
        chkNew.Checked = False
        cmbAssetAccType.SetMyValue("")
        cmbCurrency.SetMyValue("")
        dtpTradeDate.EditValue = dtBizDate
        dtpAccDate.EditValue = dtBizDate
        dtpSettleDate.EditValue = dtBizDate
        dtpMaturityDate.EditValue = dtBizDate
        cmbTradeCP.SetMyValue("")
        cmbRiskCP.SetMyValue("")
        ' CStr(0.0) gives "0", so every numeric box starts at zero.
        txtUnit.Text = CStr(0.0)
        txtPrice.Text = CStr(0.0)
        txtCost.Text = CStr(0.0)
        txtExpenses.Text = CStr(0.0)
        txtYield.Text = CStr(0.0)
        txtProceed.Text = CStr(0.0)

        ' An index of -1 leaves no day-count basis selected.
        cmbExcelBasis.SelectedIndex = -1
        txtInterestRate.Text = CStr(0.0)
        txtFrequency.Text = CStr(0)
        dtpLCD.EditValue = dtBizDate
        dtpNCD.EditValue = dtBizDate
        dtpFirstPmtDate.EditValue = dtBizDate
        cmbPmtFormula.SetMyValue("")
        mmRemarks.Text = ""
        lblID.Text = ""

        LoadCmbCtrl(cmbFundCode, Nothing)
        InitGrid()

        bNew = True
        bCalc = True
        bVeto = True
        sTrnMode = "B"
        bStockCodeCreated = False
        gcUPT.Enabled = True
    End Sub

    Private Sub ApplyUIText()
    End Sub

    ''' <summary>
    ''' An empty fund code skips the service and returns True with an empty message; otherwise the
    ''' message is the result text, e.g. "True", or "False - " plus the engine's reason.
    ''' </summary>
    Private Function VetoChecking(ByVal v_sFundCode As String, ByVal v_sStockCode As String, ByRef v_sVetoErr As String) As Boolean
        Dim bPass As Boolean = True
        v_sVetoErr = ""
        If v_sFundCode <> "" Then
            bPass = FendarenServiceRef.FendarenServices.LimitEngineService.GetVetoByFundStock(v_sFundCode, v_sStockCode, v_sVetoErr, "GEN")
            If Not bPass Then
                v_sVetoErr = CStr(bPass) & " - " & v_sVetoErr
            Else
                v_sVetoErr = CStr(bPass)
            End If
        End If
        Return bPass
    End Function

    ''' <summary>
    ''' Every grid row is rechecked against the stock code in txtNewStockCode, and its Veto and
    ''' VetoErr cells are overwritten; bVeto ends with the last row's result and is unchanged when
    ''' the grid has no rows.
    ''' </summary>
    Private Sub RefreshVetoCheck()
        Dim sVetoErr As String = ""
        With gvUPT
            For i As Integer = 0 To gvUPT.RowCount - 1
                bVeto = VetoChecking(CStr(.GetRowCellValue(i, gccFundCode)), txtNewStockCode.Text, sVetoErr)
                .SetRowCellValue(i, gccVeto, bVeto)
                .SetRowCellValue(i, gccVetoErr, sVetoErr)
            Next
        End With
        gvUPT.BestFitColumns()
    End Sub

    ''' <summary>
    ''' A new row starts with an empty fund code, zero amounts and limits, and Veto and LimitFlag
    ''' both True, so it passes until a check marks it otherwise.
    ''' </summary>
    Private Sub AddNewGridRow()
        Dim drNew As DataRow = DTUPT.NewRow()
        drNew("qFundCode") = ""
        drNew("UnitFaceValue") = 0
        drNew("GrossProceed") = 0
        drNew("Expenses") = 0
        drNew("NetProceed") = 0
        drNew("Veto") = True
        drNew("VetoErr") = ""
        drNew("MaxLimit") = 0
        drNew("qEventTrxID") = ""
        drNew("qMasterID") = ""
        drNew("MaxLimitAdj") = 0
        drNew("ExchangeRate") = 0
        drNew("Threshold") = 0
        drNew("LimitFlag") = True
        drNew("NAV") = 0
        DTUPT.Rows.Add(drNew)
        ' Setting the data source again binds the grid to the current table, which Initialise may
        ' have replaced.
        gcUPT.DataSource = DTUPT
    End Sub

End Class
