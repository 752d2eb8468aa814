' Code-behind for a user control that books derivative transactions. It puts the form's controls
' into their default state and fills its lookup combos on demand. Service-backed dates and a
' company setting are read once, when the control is built. The constructor sets the captions,
' hooks the combo events and defines the grid's DataTable schema, then calls Init to reset every
' field. LoadCmbCtrl is the single lookup loader, and both combo event handlers route through it.
' Init, EnableCtrl and RemoveCtrlValidation share the arObjEnable set and the validation provider
' to put the entry controls back to their starting state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenServiceCommon.FendarenCommon
Imports FendarenServiceCommon.RS_Common
Imports System.Data.OleDb
Imports FendarenServiceCommon.FendarenCommon.BaseCommon
Imports FendarenServiceCommon.RS_POF

Partial Public Class ucRPDevMultipurpose
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Field initializers run before the constructor body, so both dates are fetched from the
    ''' service every time the control is created. The two start out equal.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' dtCycleDate is compared against the accounting work day when building the master ID filter
    ''' in LoadCmbCtrl.
    ''' </summary>
    Dim dtCycleDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim iCycle As Integer = 0
    Dim bCalc As Boolean = False
    Dim DTDevMP As DataTable = New DataTable
    ''' <summary>
    ''' Read once per control instance, so a later change to the company setting is not seen until
    ''' the control is recreated.
    ''' </summary>
    Dim sAllowNegativeBankBalance As String = FendarenServices.UtilityService.GetCompanySetting("AllowNegativeBankBalance")
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUI()
        ' Init and EnableCtrl toggle these controls as one group. A control left out of this array
        ' keeps its enabled state when the form is reset.
        arObjEnable = {cmbMasterID, cmbCPCode, txtUnit, TxtPrice, txtSCNetProceed, txtGrossProceed,
                       txtRefPrice, txtTotalComm, meRemarks, TxtOtherFee, txtTotalCommPerc, dtpTradeDate, dtpAccDate, dtpValueDate,
                       txtOtherFeePerc}

        ' Typing free text into the counter party or stock combo triggers a filtered reload.
        ' Pressing the drop-down button on any of the three combos triggers a full reload.
        AddHandler cmbCPCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbMasterID.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' Each pipe-separated entry is one column. Entries with ",Double,0" give QuickDTColumn a
        ' type and a default, and entries with a bare name carry neither.
        sCol = "qFundCode|FundName|" &
        "UnitFaceValue,Double,0|" &
                "GrossProceed,Double,0|"
        sCol &= "OtherFee,Double,0|" &
                "NetProceed,Double,0|" &
                                "ExchgRateSF,Double,0|" &
                                "TotalComm,Double,0|"
        sCol &= "CurrentHolding,Double,0|qMasterID|ParcelID"

        ' The schema must exist before Init, because AddNewGridRow writes to these columns by
        ' name.
        QuickDTColumn(DTDevMP, sCol)
        DTDevMP.TableName = "DevMP"
        Init()
    End Sub

    Private Sub ApplyUI()
        labelAccDate.Text = MYLanguage.Lbl_AccountingDate
        LabelAmount.Text = MYLanguage.Lbl_NetProceed
        LabelEventID.Text = MYLanguage.Lbl_EventDeclareID
        LabelStock1.Text = MYLanguage.Lbl_StockCode
        ' Some captions are literal English rather than MYLanguage entries, so they are not
        ' localized.
        LabelMasterID.Text = "Master ID | Parcel ID:"
        LabelPrice.Text = MYLanguage.Lbl_Price
        LabelUnit.Text = MYLanguage.Lbl_UnitFaceValue
        LabelValueDate.Text = MYLanguage.Lbl_ValueDate
        LabelTradeDate.Text = MYLanguage.Lbl_TradeDate
        LabelTranType.Text = MYLanguage.Lbl_TransactionType
        LabelLongShort.Text = MYLanguage.Lbl_LongShort
        LabelRefPrice.Text = MYLanguage.Lbl_RefPrice
        LabelTotalComm.Text = "Total Commission:"
        LabelRemarks.Text = MYLanguage.Lbl_Remarks
        LabelCPCode.Text = MYLanguage.Lbl_CounterPartyCode
        LabelRemarks.Text = MYLanguage.Lbl_Remarks
        LabelGrossProceed.Text = MYLanguage.Lbl_GrossProceed
        LabelMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        LabelCurrency.Text = MYLanguage.Lbl_Currency
        LabelCommPerc.Text = MYLanguage.Lbl_CommRate
        LabelOtherFee.Text = "Other Fee:"
        LabelCouponRate.Text = "Coupon Rate:"
        LabelStartDate.Text = "Coupon " & MYLanguage.Lbl_StartDate
        LabelEndDate.Text = "Coupon " & MYLanguage.Lbl_EndDate
        LabelCouponPeriod.Text = "Coupon Period:"
        LabelDerType.Text = "Derivative Type:"
        LabelOtherFeePerc.Text = "Other Fee %:"
        LabelCloseBy.Text = "Clode By:"
        LabelMultiplier.Text = "Multiplier (Denom):"

        BtnSave.Text = MYLanguage.Btn_Save
        btnReset.Text = MYLanguage.Btn_Reset

        cmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        dtpAccDate.SuperTip = GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        dtpValueDate.SuperTip = GetSuperTips(MYLanguage.Stt_ValueDate, MYLanguage.Stc_ValueDate)
        cmbMasterID.SuperTip = GetSuperTips(MYLanguage.Stt_MasterID, MYLanguage.Stc_MasterID)
        cmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)

        txtUnit.SuperTip = GetSuperTips(MYLanguage.Stt_UnitFaceValue, MYLanguage.Stc_UnitFaceValue)
        TxtPrice.SuperTip = GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        txtSCNetProceed.SuperTip = GetSuperTips(MYLanguage.Stt_NetProceed, MYLanguage.Stc_NetProceed)

        txtGrossProceed.SuperTip = GetSuperTips(MYLanguage.Stt_Cost, MYLanguage.Stc_Cost)
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        btnReset.SuperTip = GetSuperTips(MYLanguage.Stt_Reset, MYLanguage.Stc_Reset)

        dtpMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)
    End Sub

    ''' <summary>
    ''' Restores the form to a blank entry state: 15 empty grid rows, zeroed amounts, every date set
    ''' to the business date, and the entry controls disabled.
    ''' </summary>
    Private Sub Init()
        ' bCalc stays False for the whole reset and turns True only after every field holds its
        ' default.
        bCalc = False
        DTDevMP.Clear()
        AddNewGridRow(15)

        TxtPrice.Text = 0.0 : txtSCNetProceed.Text = 0.0 : txtUnit.Text = 0.0
        txtGrossProceed.Text = 0.0 : txtRefPrice.Text = 0.0 : txtTotalComm.Text = 0.0
        txtTotalCommPerc.Text = 0.0 : TxtOtherFee.Text = 0.0 : txtCouponRate.Text = 0.0
        txtCpnPeriod.Text = 0 : txtOtherFeePerc.Text = 0.0
        txtMultiplier.Text = ""
        txtCurrency.Text = ""
        txtxDerType.Text = ""

        dtpAccDate.DateTime = dtBizDate
        dtpTradeDate.DateTime = dtBizDate
        dtpValueDate.DateTime = dtBizDate
        dtpMaturityDate.DateTime = dtBizDate

        ' Coupon dates get the same 01-JAN-3000 value that the master ID lookup uses when the work
        ' day equals the cycle date.
        dtpStartDate.DateTime = CDate("01-JAN-3000")
        dtpEndDate.DateTime = CDate("01-JAN-3000")

        RadioTrnCode.EditValue = "DO" : RadioLongShort.EditValue = "L"
        RadioCloseBy.SelectedIndex = 0

        cmbStockCode.SetMyValue("")
        cmbMasterID.SetMyValue("")
        cmbCPCode.SetMyValue("")
        meRemarks.Text = ""

        ' Only the fund combo is filled up front. The other combos load when their button is
        ' pressed or text is typed.
        LoadCmbCtrl(cmbFundCode)
        btnSetUL.Enabled = False
        gccCurrentHolding.Visible = False
        gvDevMP.OptionsBehavior.Editable = False
        EnableCtrl(False)

        RemoveCtrlValidation()
        bCalc = True
    End Sub

    ''' <summary>
    ''' Loads a combo's lookup list, chosen by the control's Name. v_skey, when given, is passed to
    ''' the service as a search key. A name that matches no case leaves the combo untouched.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As Object, Optional ByVal v_skey As String = Nothing)
        Dim v_ObjCtrlProperty = v_ObjCtrl.Properties

        Dim sCMBColName As String
        Dim sCMBCaption As String
        Dim sCMBWidth As String
        Dim v_QWhere As String
        Dim v_ds As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        v_ds = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        Try
            Select Case v_ObjCtrl.Name

                Case "cmbInvType"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)

                Case "cmbFundCode"
                    sCMBColName = "qFundCode|FundName"
                    sCMBCaption = "Fund Code|Fund Name"
                    sCMBWidth = "100|250"
                    ' Only funds with Inactive = 0 are listed.
                    v_ds = FendarenServices.UtilityService.GetLookUpData(sCMBColName, "aaAAAFundSdf", v_skey, "Inactive =0", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, v_ds, sCMBColName, sCMBCaption, sCMBWidth, 0, 0)
                    v_ObjCtrl.properties.bestFitMode = BestFitMode.BestFitResizePopup

                Case "cmbStockCode"
                    QuickCMBLoad("DERSECURITYPDF", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)

                Case "cmbCPCode"
                    sCMBColName = "qCPCode|CPName"
                    sCMBCaption = "Counter Party Code|Counter Party Name"
                    sCMBWidth = "100|250"
                    ' Restricted to active counterparties whose qCPType is 1, 2, 3 or 4.
                    v_ds = FendarenServices.UtilityService.GetLookUpData(sCMBColName, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (1,2,3,4)", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, v_ds, sCMBColName, sCMBCaption, sCMBWidth, 0, 0)

                Case "cmbMasterID"
                    ' The HistoryDate filter uses the accounting date's work day. If that day
                    ' equals dtCycleDate, 01-JAN-3000 is used instead. The stock code is appended
                    ' with "" so that Nothing becomes an empty string, and each single quote is
                    ' doubled, so O'Brien becomes O''Brien in the SQL text. RadioCloseBy's index
                    ' is passed in both trailing arguments.
                    QuickCMBLoad("MASTERID", v_ObjCtrl, v_skey,
                          "HistoryDate ='" & IIf(FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY") = dtCycleDate, CDate("01-JAN-3000"), FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY")) &
                          "' AND qStockCode ='" & Replace(cmbStockCode.EditValue & "", "'", "''") & "'",
                          "qMasterID|ParcelID|qFundCode|PurchaseDate|UnitFaceValue", "Master ID|Parcel ID|Fund Code|Purchase Date|Unit", "100|100|100|100|100", RadioCloseBy.SelectedIndex, RadioCloseBy.SelectedIndex)
            End Select

        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True. Otherwise it is
            ' swallowed and the combo keeps its previous list.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try

    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object,
          e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            ' Other button kinds on the combo are ignored. A drop-down press reloads the
            ' unfiltered list before opening it.
            If e.Button.Kind = ButtonPredefines.DropDown Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(sender As Object,
          e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats Nothing as "", so empty text skips the
            ' reload. Otherwise the typed text becomes the lookup key.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears any error markers DxVMultipurposeTrn holds for the seven validated inputs, so a reset
    ''' form shows no stale errors.
    ''' </summary>
    Private Sub RemoveCtrlValidation()
        For Each Ctrl In {cmbStockCode, cmbMasterID, cmbCPCode, txtUnit, TxtPrice,
                          txtSCNetProceed, txtGrossProceed}
            DxVMultipurposeTrn.RemoveControlError(Ctrl)
        Next
    End Sub

    Private Sub EnableCtrl(ByVal v_bEnable As Boolean)
        For Each Obj In arObjEnable
            Obj.Enabled = v_bEnable
        Next
    End Sub

    ''' <summary>
    ''' Appends v_iRow placeholder rows with empty strings and zeros, so the grid shows fixed blank
    ''' lines. A count of zero or less adds nothing, but the grid is still rebound.
    ''' </summary>
    Private Sub AddNewGridRow(ByVal v_iRow As Integer)
        Dim newrow As DataRow
        For i As Integer = 0 To v_iRow - 1
            newrow = DTDevMP.NewRow
            newrow("qFundCode") = ""
            newrow("FundName") = ""
            newrow("CurrentHolding") = 0
            newrow("UnitFaceValue") = 0
            newrow("GrossProceed") = 0
            newrow("OtherFee") = 0
            newrow("NetProceed") = 0
            newrow("ExchgRateSF") = 0
            newrow("TotalComm") = 0
            newrow("qMasterID") = ""
            newrow("ParcelID") = ""
            DTDevMP.Rows.Add(newrow)
        Next i

        ' Rebinding after every call keeps gcDevMP pointed at DTDevMP, including after Init clears
        ' it.
        gcDevMP.DataSource = DTDevMP
    End Sub

End Class
