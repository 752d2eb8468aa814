' Sets up the UTF matching screen and loads its retail matching grid. The constructor hooks the
' stock code and counter party combo events and gathers the grid columns. It then calls Initialise
' to reset flags, inputs and totals to the business date and an empty table, and ApplyUIText to
' set captions. LoadGrid fetches rows from the UTF service into the shared DT table, binds that
' table to the grid and fills the total boxes through SumOrZero. LoadGrid only does work while
' bSumCalc is True, and Initialise clears that flag.
Imports FendarenCommonLib.LogCom
Imports FendarenCommonLib.ApplicationExceptionCom
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenControls
Imports DevExpress.XtraEditors

Partial Public Class UcUTFMatchingNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shared result table: each LoadGrid call replaces it, the grid binds to it, SumOrZero reads
    ''' it, and Initialise empties it.
    ''' </summary>
    Private DT As New FendarenServiceRef.RS_RadarUTF.DsProUTFFo.spUTFMatchingProcessRetailDataTable
    Dim dCustomUnit As Double = 0
    Dim dCustomGP As Double = 0
    Dim dCustomUC As Double = 0
    Dim dCustomBC As Double = 0
    Dim dCustomSF As Double = 0
    Dim dCustomNI As Double = 0
    Dim dCustomNP As Double = 0
    Dim dCustomUR As Double = 0
    Dim dCustomCU As Double = 0

    Dim sBuyCode() As String = {"UP", "UI", "UJ", "UN"}
    Dim sBuyCodeDesc() As String = {"Purchase", "Switch In", "Transfer In"}
    ''' <summary>
    ''' Gate for LoadGrid: a load runs only while this is True, and LoadGrid sets it True again once
    ''' a load completes.
    ''' </summary>
    Dim bSumCalc As Boolean = False
    Dim bGridCalc As Boolean = False
    Dim bGridCalcCheck As Boolean = True
    Dim iPRSFlag As Integer = 0
    Dim iEPFFlag As Integer = 0
    ''' <summary>
    ''' Defaults to 2; a load that returns rows replaces it with the first row's UnitRounding.
    ''' </summary>
    Dim dUnitRounding As Integer = 2
    ''' <summary>
    ''' Starts as the global currency; a load that returns rows replaces it with the first row's
    ''' settle currency.
    ''' </summary>
    Dim sSettCurr As String = FendarenServiceRef.FendarenServices.UtilityService.GetGlobalCurrency()

    Private errorIDs As New List(Of Object) ' Store error message
    Private bShowingUnitRoundingMsg As Boolean = False  ' flag for show message

    Public Sub New()
        InitializeComponent()
        ' Both combos share one pair of handlers, for button presses and for newly typed values.
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' Collects these grid columns into one array, in this order.
        gridviews = New DevExpress.XtraGrid.Columns.GridColumn() {gvColUTFTrnID, gvColPRSOriUTFID, gvColTrnCode, gvColFundCode, gvColFundName, gvColTradeDate, gvColValueDate, gvColSettleDate, gvColSettleCurrency,
                     gvColTranUnit, gvColTranPrice, gvColProceed, gvColUpfrontCharge, gvColUpfrontRebate, gvColServiceFee, gvColGSTAmount, gvColBankCharges, gvColNetInvAmt}

        Initialise()
        ApplyUIText()

    End Sub

    Private Sub Initialise()
        bSumCalc = False
        bGridCalc = False
        bGridCalcCheck = True
        iEPFFlag = 0 : iPRSFlag = 0
        ' Both the value date and the settle date start at the business date returned by the
        ' service.
        Dim myDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpValueDate.EditValue = myDate
        dtpSettleDate.EditValue = myDate

        cmbStockCode.SetMyValue("")
        txtStockName.Text = ""
        cmbCPCode.SetMyValue("")
        txtOrderID.Text = ""
        cmbAccountType.SelectedIndex = 0
        CmbTranMode.SelectedIndex = 0

        txtSettleGroup.Text = ""

        calcFinalPrice.Value = 0
        calcSumUnits.Value = 0
        calcSumGrossProceed.Value = 0
        calcSumUpfrontCharge.Value = 0
        calcSumBankCharges.Value = 0
        calcSumServiceFee.Value = 0
        calcSumNetInvAmt.Value = 0
        CalcSumGSTAmount.Value = 0
        CalcRetailPrice.Value = 0

        ' Emptying DT and unbinding the grid leaves SumOrZero with no rows to sum, so the totals
        ' stay at zero until the next load.
        DT.Clear()
        Grid_Data.DataSource = Nothing
        errorIDs.Clear()
        GridView.RefreshData()

    End Sub


    Private Sub ApplyUIText()

        With MYLanguage
            lblValueDate.Text = .Lbl_ValueDate
            ' Only the value date caption and the two buttons come from the language resource; the
            ' other captions are fixed English text.
            LblStockCode.Text = "UTF Stock Code:"
            LblStockName.Text = "UTF Stock Name:"
            lblPrice.Text = "FH NAV Price:"
            lblSettleGroup.Text = "Settle Group:"
            lblCPCode.Text = "Counter Party:"
            LblOrderID.Text = "Order ID:"

            btnSearch.Text = .Btn_Search
            BtnSave.Text = .Btn_Save
        End With

    End Sub

    Private Sub LoadGrid()
        Try
            ' Clearing the flag first makes any nested call during the load do nothing. If an
            ' exception escapes before the end, the flag stays False and later calls skip loading
            ' until it is set True again.
            If bSumCalc = True Then
                bSumCalc = False
                ' Cash accounts pass "%%" in place of the chosen counter party. Only this branch
                ' sets the settle date and the settle group and enables the totals box.
                If cmbAccountType.EditValue.ToString.ToUpper = "CASH" Then
                    DT = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFMatchingRetailData(cmbStockCode.EditValue, CDate("01-JAN-3000"), CDate(dtpValueDate.EditValue), CmbTranMode.EditValue.ToString.ToUpper, cmbAccountType.EditValue.ToString.ToUpper, "%%", True, CalcRetailPrice.EditValue, "%%", sTrnCode, txtOrderID.Text, calcSumUnits.EditValue, calcSumGrossProceed.EditValue, calcSumUpfrontCharge.EditValue, calcSumServiceFee.EditValue, calcSumBankCharges.EditValue, calcSumNetInvAmt.EditValue, calcFinalPrice.EditValue, CalcSumGSTAmount.EditValue)
                    grpTotal.Enabled = True

                    If DT.Rows.Count > 0 Then
                        ' The displayed settle date comes from the first row only, and the settle
                        ' group below is built from it.
                        dtpSettleDate.EditValue = DT(0).SettleDate
                        dUnitRounding = DT(0).UnitRounding
                        sSettCurr = DT(0).SettleCurrency
                    End If

                    ' Joins the stock code and the settle date, giving the form CODE*yyyyMMdd,
                    ' e.g. stock ABC becomes ABC* followed by eight date digits.
                    txtSettleGroup.Text = cmbStockCode.EditValue + "*" + dtpSettleDate.DateTime.ToString("yyyyMMdd")
                Else
                    DT = FendarenServiceRef.FendarenServices.RadarUTFService.GetUTFMatchingRetailData(cmbStockCode.EditValue, CDate("01-JAN-3000"), CDate(dtpValueDate.EditValue), CmbTranMode.EditValue.ToString.ToUpper, cmbAccountType.EditValue.ToString.ToUpper, "%%", True, CalcRetailPrice.EditValue, cmbCPCode.EditValue, sTrnCode, txtOrderID.Text, calcSumUnits.EditValue, calcSumGrossProceed.EditValue, calcSumUpfrontCharge.EditValue, calcSumServiceFee.EditValue, calcSumBankCharges.EditValue, calcSumNetInvAmt.EditValue, calcFinalPrice.EditValue, CalcSumGSTAmount.EditValue)
                    txtSettleGroup.Text = ""
                    grpTotal.Enabled = False

                    If DT.Rows.Count > 0 Then
                        dUnitRounding = DT(0).UnitRounding
                        sSettCurr = DT(0).SettleCurrency
                    End If
                End If

                Grid_Data.DataSource = DT
                GridView.BestFitColumns()
                GridView.ExpandAllGroups()
                ' With no rows, Compute returns DBNull, and SumOrZero shows that total as zero.
                calcSumUnits.Value = SumOrZero("Sum(TranUnit)")
                calcSumGrossProceed.Value = SumOrZero("Sum(GrossProceed)")
                ' The upfront total adds the rebate sum to the charge sum, e.g. charges of 100 and
                ' rebates of 5 give 105.
                calcSumUpfrontCharge.Value = SumOrZero("Sum(UpfrontCharge)") + SumOrZero("Sum(UpfrontRebate)")
                calcSumBankCharges.Value = SumOrZero("Sum(BankCharges)")
                calcSumServiceFee.Value = SumOrZero("Sum(ServiceFee)")
                calcSumNetInvAmt.Value = SumOrZero("Sum(NetInvAmt)")
                CalcSumGSTAmount.Value = SumOrZero("Sum(GSTAmount)")

                bGridCalc = True
                bSumCalc = True

                ' IndexOf returns -1 when the transaction code is not one of the three buy
                ' descriptions. In that case units are locked and gross proceed is editable; for
                ' buys it is the reverse. Net investment stays locked either way.
                If sBuyCodeDesc.ToList().IndexOf(Me.cmbTrnCode.EditValue) <= -1 Then
                    calcSumUnits.Enabled = False
                    calcSumGrossProceed.Enabled = True
                    calcSumNetInvAmt.Enabled = False
                Else
                    calcSumGrossProceed.Enabled = False
                    calcSumUnits.Enabled = True
                    calcSumNetInvAmt.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' HandleException decides what happens: a True result rethrows, otherwise the error
            ' ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Evaluates an aggregate expression over every row of DT, since the empty filter selects them
    ''' all, and converts the result to Decimal.
    ''' </summary>
    Private Function SumOrZero(ByVal sExpr As String) As Decimal
        Dim oSum As Object = DT.Compute(sExpr, "")
        If IsDBNull(oSum) Then Return 0
        Return Convert.ToDecimal(oSum)
    End Function

End Class
