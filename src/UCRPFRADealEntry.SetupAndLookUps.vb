' Sets up a DevExpress user control for entering FRA deals against an allocation grid. Field
' initializers pull the business date, currency and company settings from the utility service
' once, when the control is built. The constructor localizes the text, wires lazy lookups onto
' four combo editors, groups controls into arrays, hides columns that only apply with the
' wholesale flag, and calls Initialize. Initialize resets every input and calls InitGrid, which
' asks the portfolio service to shape and fill DTgrid before it is bound to gcFRA. Rate and date
' edits then recalculate the grid, or the wholesale profit, as each row changes.
Imports FendarenServiceRef
Imports FendarenCommon
Imports FendarenCommon.ModGeneral
Imports FendarenCommon.ErrorHandler
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.Reflection

Partial Public Class UCRPFRADealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Module Variables "
    ''' <summary>
    ''' Fetched once per control instance, so Initialize resets the date pickers to this same value
    ''' for as long as the control lives.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Backing table for gcFRA; InitGrid replaces it with a new table named FRATrn.
    ''' </summary>
    Private DTgrid As New DataTable
    Private sTrnCode As String = "IO"
    Private sStockCode As String = ""
    Private sGlobalCurr As String = FendarenServices.UtilityService.GetGlobalCurrency
    ''' <summary>
    ''' The setting value is converted implicitly to Boolean, the same as for bWSFlag below.
    ''' </summary>
    Private bStockApproval As Boolean = FendarenServices.UtilityService.GetCompanySetting("StockCreationApproval")
    Private sGlobalCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
    ''' <summary>
    ''' Field initializers run in declaration order, so sGlobalCurrency above is already set when it
    ''' is used here as the currency code to look up qCountryID in aaAAACurrencySdf.
    ''' </summary>
    Private sGlobalCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sGlobalCurrency, "")
    Private sCP As String = ""
    Private sCshCP As String = ""
    Private sTrnID As String = ""
    ''' <summary>
    ''' Initialize resets this to "FIX", which matches index 0 (Fixed) of cmbFixFloat.
    ''' </summary>
    Private sFixFloat As String = "FIX"

    ''' <summary>
    ''' Chooses the client or fund captions in ApplyUIText and whether HandleWSAppearance hides the
    ''' columns in objGridWS.
    ''' </summary>
    Private bWSFlag As Boolean = FendarenServices.UtilityService.GetCompanySetting("WholeSaleFlag")
    Private bNew As Boolean = True
    Private bEditTrn As Boolean = False
    Private bCalc As Boolean = True
    Private bVeto As Boolean = True

    ''' <summary>
    ''' Control groups filled in the constructor: objAll holds the header inputs, objEdit the
    ''' editable subset, objFixing the float-rate label, editor and net-proceed column, and
    ''' objGridWS the wholesale-only grid columns.
    ''' </summary>
    Private objAll As Object()
    Private objEdit As Object()
    Private objFixing As Object()
    Private objGridWS As Object()

#End Region

#Region " Class Compares and Sorters "

#End Region

#Region " Public Interfaces "

    ''' <summary>
    ''' Runs when the float rate or the pay date changes, but only in transaction mode "F" with a
    ''' settlement currency chosen. It recomputes SCNetProceed for each row of the grid's table
    ''' through IRSInterest.
    ''' </summary>
    Private Sub calcFloatRate_EditValueChanged(sender As Object, e As System.EventArgs) Handles calcFloatRate.EditValueChanged, dtpPayDate.EditValueChanged
        Try
            If sTrnMode = "F" And cmbSettCurr.EditValue <> "" Then

                Dim dtTemp As New DataTable
                Dim grdView As GridView = gcFRA.MainView

                ' The grid's data source is cast to a DataTable; a bound source of another type
                ' raises an error that goes to the presentation policy.
                dtTemp = gcFRA.DataSource
                If Not dtTemp Is Nothing Then
                    For i As Integer = 0 To dtTemp.Rows.Count - 1
                        ' Each row passes its own master ID, face value, fixed rate, coupon dates,
                        ' purchase and maturity dates, day-count basis and frequency. NCD is
                        ' passed in two positions and the current float rate in both rate
                        ' positions, along with the settlement currency, True and the pay date.
                        dtTemp(i).Item("SCNetProceed") = FendarenServices.RadarPortFolioService.IRSInterest(dtTemp(i).Item("qMasterID"), dtTemp(i).Item("UnitFaceValue"), calcFloatRate.Value, dtTemp(i).Item("FixedRate"), dtTemp(i).Item("NCD"), dtTemp(i).Item("LCD"), dtTemp(i).Item("NCD"), dtTemp(i).Item("PurchaseDate"), dtTemp(i).Item("MaturityDate"), dtTemp(i).Item("DayCountBasis"), dtTemp(i).Item("Frequency"), cmbSettCurr.EditValue, True, dtpPayDate.EditValue, calcFloatRate.Value)
                    Next
                    ' Reassigning the table and best-fitting the columns makes the grid show and
                    ' size the new SCNetProceed values.
                    gcFRA.DataSource = dtTemp
                    grdView.BestFitColumns()
                End If
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed and the control stays as it was. The other handlers in this file use the
            ' same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the fixed rate reruns the wholesale profit calculation.
    ''' </summary>
    Private Sub calcFixRate_EditValueChanged(sender As Object, e As System.EventArgs) Handles calcFixRate.EditValueChanged
        Try
            RecalcWSProfit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup combo chosen by the control's Name, reached late-bound through its
    ''' Properties. The field, heading and width strings are pipe-separated and run in parallel. For
    ''' example, cmbSettCurr gets the columns qCurrencyCode and CurrencyName at widths 100 and 250.
    ''' v_skey is handed to GetLookUpData as the search text, and a name with no matching case does
    ''' nothing.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As Object, Optional ByVal v_skey As String = Nothing)
        Dim v_Prop = v_ObjCtrl.Properties
        Dim lookupField As String
        Dim lookupHeading As String
        Dim lookupWidth As String
        Dim dtTemp As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            Select Case v_ObjCtrl.Name
                Case "cmbCounterParty"
                    lookupField = "qCPCode|CshCP"
                    lookupHeading = MainMdl.MYLanguage.Col_CounterPartyCode & "|" & MainMdl.MYLanguage.Stt_CashCP
                    lookupWidth = "100|250"
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(lookupField, "aaCshCounterPartyPdf", v_skey, "", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dtTemp, lookupField, lookupHeading, lookupWidth, 0, 0)
                Case "cmbStockCode"
                    lookupField = "qStockCode|StockName"
                    lookupHeading = MainMdl.MYLanguage.Col_StockCode & "|" & MainMdl.MYLanguage.Col_StockName
                    lookupWidth = "100|250"
                    ' Limits stock codes to rows of product type IRS and derivative type DRS whose
                    ' code starts with FRA.
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(lookupField, "v_aaDerSecurityPdf", v_skey, "qproductType = 'IRS' and qDerType = 'DRS' and qStockCode LIKE 'FRA%'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dtTemp, lookupField, lookupHeading, lookupWidth, 0, 0)
                Case "cmbSettCurr"
                    lookupField = "qCurrencyCode|CurrencyName"
                    lookupHeading = MainMdl.MYLanguage.Col_CurrencyCode & "|" & MainMdl.MYLanguage.Str_LUCCurrencyName
                    lookupWidth = "100|250"
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(lookupField, "aaAAACurrencySdf", v_skey, "", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dtTemp, lookupField, lookupHeading, lookupWidth, 0, 0)
                Case "cmbFundCode"
                    ' The fund list comes from QuickCMBLoad rather than from a lookup field
                    ' string.
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbFloatIndex"
                    lookupField = "qBenchmarkCode|Description"
                    ' These headings are literal text, not taken from MYLanguage like the other
                    ' cases.
                    lookupHeading = "Float Index|Description"
                    lookupWidth = "100|250"
                    dtTemp = FendarenServices.UtilityService.GetLookUpData(lookupField, "aaAAABenchmarkSdf", v_skey, "", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dtTemp, lookupField, lookupHeading, lookupWidth, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only the drop-down button triggers this. It reloads the full list with no search key and
    ''' then opens the popup, so the list is fetched each time it is opened.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the user types text that is not in the list. It reloads the list filtered by that
    ''' text and reopens the popup. In VB an empty string equals Nothing, so empty text is skipped.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region " Constructor "
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Only these four combos get the typed-text and drop-down handlers.
        AddHandler cmbCounterParty.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbSettCurr.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFloatIndex.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler cmbCounterParty.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbSettCurr.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbFloatIndex.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' The arrays must exist before HandleWSAppearance runs, because it walks objGridWS.
        objEdit = New Object() {dtpDealDate, dtpAccDate, cmbExcelBasis, calcTtlFaceValue, calcFixRate, calcFloatRate}
        objFixing = New Object() {LblFloatRate, calcFloatRate, gccSCNetProceed}
        objGridWS = New Object() {gccWSProfit, gccFixedRate}
        objAll = New Object() {cmbFixFloat, cmbCounterParty, cmbFloatIndex, cmbSettCurr, txtValCode, dtpDealDate, dtpAccDate, dtpStartPeriod, dtpEndPeriod, dtpPayDate, _
                                cmbExcelBasis, calcTtlFaceValue, calcFixRate, calcFloatRate, _
                                mmRemarks, txtStartMonth, txtEndMonth, txtMonth}

        HandleWSAppearance()
        ' Index 0 is the first item ApplyUIText added (Open), so ApplyUIText must run before this
        ' line fills the items.
        CmbTranMode.SelectedIndex = 0
        Initialize()

    End Sub
#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Sets all captions, tooltips and combo items from MYLanguage. The order of the items matters:
    ''' CmbTranMode holds Open, Fixing, Close and Edit at indexes 0 to 3, and cmbFixFloat holds
    ''' Fixed and Float at indexes 0 and 1.
    ''' </summary>
    Private Sub ApplyUIText()
        LblTranType.Text = MYLanguage.Lbl_TransactionType
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
        LblDealDate.Text = MYLanguage.Lbl_TradeDate
        LblPayDate.Text = MYLanguage.Lbl_SettlementDate
        LblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        LblStartPeriod.Text = MYLanguage.Lbl_StartPeriod
        LblEndPeriod.Text = MYLanguage.Lbl_EndPeriod
        LblCounterParty.Text = MYLanguage.Lbl_CounterParty
        LblSettCurrency.Text = MYLanguage.Lbl_SettlementCurrency
        LblFloatIndex.Text = MYLanguage.Lbl_FloatIndex
        lblRemarks.Text = MYLanguage.Lbl_Remarks
        lblFixFloat.Text = MYLanguage.Lbl_FixedFloat
        LblValCode.Text = MYLanguage.Lbl_ValuationCode
        LblFloatRate.Text = MYLanguage.Lbl_FloatRate
        LblExcelBasis.Text = MYLanguage.Lbl_ExcelBasis
        lblNotation.Text = MYLanguage.Lbl_Notation
        lblMonth.Text = MYLanguage.Str_Months

        gccAllocateUnit.Caption = MYLanguage.Col_AllocateUnit
        gccFixedRate.Caption = MYLanguage.Col_FixRate
        gccWSProfit.Caption = MYLanguage.Col_WSProfit
        gccExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccSCNetProceed.Caption = MYLanguage.Col_NetProceed
        gccVetoErr.Caption = MYLanguage.Col_Veto

        With CmbTranMode
            .Properties.Items.Clear()
            .Properties.Items.Add(MYLanguage.Str_Open)
            .Properties.Items.Add(MYLanguage.Str_Fixing)
            .Properties.Items.Add(MYLanguage.Str_Close)
            .Properties.Items.Add(MYLanguage.Str_Edit)
        End With
        With cmbFixFloat
            .Properties.Items.Clear()
            .Properties.Items.Add(MYLanguage.Str_Fixed)
            .Properties.Items.Add(MYLanguage.Str_Float)
        End With

        btnListHolding.Text = MYLanguage.Btn_Holding
        btnSave.Text = MYLanguage.Btn_Save
        btnListTrn.Text = MYLanguage.Btn_ListOnly
        btnClear.Text = MYLanguage.Btn_Clear
        btnReverse.Text = MYLanguage.Btn_ReverseS

        GcFRADetails.Text = MYLanguage.Hdr_FRATranDetails
        GcFRATransaction.Text = MYLanguage.Hdr_FRAAllocation

        CmbTranMode.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionMode)
        txtStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        cmbCounterParty.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)
        cmbFloatIndex.SuperTip = GetSuperTips(MYLanguage.Stt_FloatIndex, MYLanguage.Stc_FloatIndex)
        cmbSettCurr.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementCurrency, MYLanguage.Stc_SettlementCurrency)
        calcTtlFaceValue.SuperTip = GetSuperTips(MYLanguage.Stt_UnitFaceValue, MYLanguage.Stc_UnitFaceValue)
        calcFloatRate.SuperTip = GetSuperTips(MYLanguage.Stt_FloatRate, MYLanguage.Stc_FloatRate)
        calcFixRate.SuperTip = GetSuperTips(MYLanguage.Stt_FixedRate, MYLanguage.Stc_FixedRate)
        dtpDealDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        dtpAccDate.SuperTip = GetSuperTips(MYLanguage.Col_AccDate, MYLanguage.Stc_AccountDate)
        dtpPayDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettDate, MYLanguage.Stc_SettlementDate)
        dtpStartPeriod.SuperTip = GetSuperTips(MYLanguage.Stt_FRAStartPeriod, MYLanguage.Stc_FRAStartPeriod)
        dtpEndPeriod.SuperTip = GetSuperTips(MYLanguage.Stt_FRAEndPeriod, MYLanguage.Stc_FRAEndPeriod)
        cmbExcelBasis.SuperTip = GetSuperTips(MYLanguage.Stt_ExcelBasis, MYLanguage.Stc_ExcelBasis)
        btnListHolding.SuperTip = GetSuperTips(MYLanguage.Stt_HoldingList, MYLanguage.Stc_HoldingList)
        btnListTrn.SuperTip = GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_List)
        btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        cmbFixFloat.SuperTip = GetSuperTips(MYLanguage.Stt_FixFloat, MYLanguage.Stc_FixFloat)
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        btnReverse.SuperTip = GetSuperTips(MYLanguage.Stt_ReversalList, MYLanguage.Stc_ReversalList)
        mmRemarks.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
        txtValCode.SuperTip = GetSuperTips(MYLanguage.Stt_ValCode, MYLanguage.Stc_ValCode)
        btnRefresh.SuperTip = GetSuperTips("Refresh Veto Check", "Click to Refresh Veto Checking")

        ' In wholesale mode the fund column is captioned as a client code and the fixed-rate label
        ' becomes the wholesale fixed rate.
        If bWSFlag = True Then
            gccFundCode.Caption = MYLanguage.Col_ClientCode
            LblFixRate.Text = MYLanguage.Lbl_WSFixedRate
        Else
            gccFundCode.Caption = MYLanguage.Col_FundCode
            LblFixRate.Text = MYLanguage.Lbl_FixedRate
        End If
    End Sub

    ''' <summary>
    ''' Public reset of the whole entry form. All dates go back to the business date, amounts to
    ''' zero, and the codes and texts to empty. The transaction ID is cleared, the fix/float state
    ''' goes back to FIX, and the grid is rebuilt.
    ''' </summary>
    Public Sub Initialize()

        dtpDealDate.DateTime = dtBizDate
        dtpAccDate.DateTime = dtBizDate
        dtpPayDate.DateTime = dtBizDate
        dtpStartPeriod.DateTime = dtBizDate
        dtpEndPeriod.DateTime = dtBizDate
        dtPurchaseDate = dtBizDate

        txtStockCode.Text = ""
        cmbSettCurr.SetMyValue("")
        cmbCounterParty.SetMyValue("")
        cmbFloatIndex.SetMyValue("")

        cmbFixFloat.SelectedIndex = 0
        cmbExcelBasis.SelectedIndex = 0

        calcTtlFaceValue.Value = 0
        calcFixRate.Value = 0
        calcFloatRate.Value = 0

        txtStartMonth.Text = ""
        txtEndMonth.Text = ""
        txtMonth.Text = ""
        txtValCode.Text = ""
        LblStockApproval.Text = ""
        lblID.Text = ""
        mmRemarks.Text = ""

        ' The face value editor is given a highlighted back color on each reset.
        calcTtlFaceValue.BackColor = Color.LightGoldenrodYellow
        calcTtlFaceValue.ForeColor = Color.Black

        sTrnID = ""
        sFixFloat = "FIX"

        'reset data grid
        DTgrid = New DataTable
        ' The grid is unbound while InitGrid builds a new table and is rebound afterwards. If
        ' InitGrid's error is swallowed, the grid binds to whatever DTgrid holds at that point.
        gcFRA.DataSource = Nothing

        InitGrid()

        gcFRA.DataSource = DTgrid
    End Sub

    ''' <summary>
    ''' Builds the grid table from scratch. iDateDiff starts at 0 and goes to GetDateDiff before it
    ''' is used. IRSDTwithLimit then shapes and fills DTgrid from the stock code, settlement
    ''' currency, "B", that day difference and the accounting date. A single blank row is added for
    ''' entry, and the fund code combo is loaded eagerly.
    ''' </summary>
    Private Sub InitGrid()
        Try
            DTgrid = New DataTable
            DTgrid.TableName = "FRATrn"
            Dim iDateDiff As Double
            GetDateDiff(iDateDiff)
            FendarenServices.RadarPortFolioService.IRSDTwithLimit(DTgrid, txtStockCode.Text, cmbSettCurr.EditValue, "B", iDateDiff, dtpAccDate.DateTime, False)

            ' Relies on IRSDTwithLimit having already given DTgrid its columns, so the new row has
            ' the full schema.
            AddNewGridRow()
            gvFRA.BestFitColumns()

            LoadCmbCtrl(cmbFundCode)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub HandleWSAppearance()
        If bWSFlag = False Then
            For Each o As Object In objGridWS
                ' A visible index of -1 hides the grid column; the property is set late-bound on
                ' each object.
                o.visibleindex = -1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends one empty row that takes the column defaults, ready for a new allocation line.
    ''' </summary>
    Private Sub AddNewGridRow()

        Dim drTrn As DataRow
        drTrn = DTgrid.NewRow
        DTgrid.Rows.Add(drTrn)

    End Sub

    Private Sub DeleteGridRow(ByVal v_iRow As Integer)

        ' v_iRow is a row handle in gvFRA, and deleting through the view also removes the row from
        ' its bound table.
        gvFRA.DeleteRow(v_iRow)

    End Sub

#End Region

End Class
