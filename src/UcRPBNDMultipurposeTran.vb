' Captures a bond multipurpose transaction for one fund, stock and optional master position, and
' submits it through RadarPortFolioService.AddBNDMultipurposeTrn. The lookup combos load their
' lists only when the user presses the glyph button or types a value that isn't in the list, and
' LoadCmbCtrl picks the query by control name. Choosing a fund, stock, master ID or accounting
' date pulls the exchange rate, close cycle, maturity, investment type and yield from the
' services. Unit, price and the amount boxes feed a chained recalculation of cost and then net
' proceeds. The bCalc flag switches that recalculation off while Init resets the form after
' construction, a reset or a successful save.
Imports FendarenServiceRef

Public Class UcRPBNDMultipurposeTran

    ''' <summary>
    ''' Business date read once when the control is built; Init copies it into every date picker,
    ''' and the master ID change handler compares against it.
    ''' </summary>
    Private dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Starts equal to the business date and is replaced by GetCloseCycle once both fund and stock
    ''' are chosen; the master ID lookup filter compares the accounting work day against it.
    ''' </summary>
    Private dtCycleDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private iCycle As Integer = 0
    ''' <summary>
    ''' Gate for the recalculation handlers. It is False while Init writes default values so that
    ''' those writes do not trigger cost and net proceed recalculation halfway through the reset.
    ''' </summary>
    Private bCalc As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because ApplyUI and Init write to the designer controls.
    ''' The Handles-bound events are therefore already live when Init runs, which is why Init relies
    ''' on bCalc.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ApplyUI()

        ' All five lookup combos share the same two handlers, which is why LoadCmbCtrl works out
        ' which query to run from the sender's Name.
        AddHandler Me.cmbCPCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbCPCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler Me.cmbInvType.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbInvType.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        AddHandler Me.cmbMasterID.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler Me.cmbMasterID.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler Me.cmbStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler Me.cmbStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue

    End Sub
    ''' <summary>
    ''' Loads every caption and tooltip from the current language object, then calls Init so the
    ''' form opens with its defaults in place.
    ''' </summary>
    Private Sub ApplyUI()
        With MainMdl.MYLanguage
            Me.labelAccDate.Text = .Lbl_AccountingDate
            Me.LabelAmorAccre.Text = .Lbl_AmortAccre
            Me.LabelAmount.Text = .Lbl_NetProceed
            Me.LabelEventID.Text = .Lbl_EventDeclareID
            Me.LabelExpenses.Text = .Lbl_Expenses
            Me.LabelFund1.Text = .Lbl_FundCode
            Me.LabelStock1.Text = .Lbl_StockCode
            Me.LabelMasterID.Text = .Lbl_MasterID
            Me.LabelPreAcq.Text = .Lbl_PreAcq
            Me.LabelPrice.Text = .Lbl_Price
            Me.LabelReversalDate.Text = .Lbl_ReversalDate
            Me.LabelUnit.Text = .Lbl_UnitFaceValue
            Me.LabelValueDate.Text = .Lbl_ValueDate
            Me.LabelYield.Text = .Lbl_Yield
            Me.LabelCPCode.Text = .Lbl_CounterPartyCode
            Me.LabelInvestmentType.Text = .Lbl_AccountingType
            Me.LabelIncome.Text = .Lbl_Income
            Me.LblRemarks.Text = .Lbl_Remarks
            Me.LabelExchgRate.Text = .Lbl_ExchangeRate
            Me.LabelCost.Text = .Lbl_Cost
            Me.LabelGains.Text = .Lbl_Gains


            lblMaturityDate.Text = .Lbl_MaturityDate

            Me.ChkTranMethod.Text = .Str_AverageMethod
            Me.BtnSave.Text = .Btn_Save
            Me.btnReset.Text = .Btn_Reset
            Me.ChkNew.Text = .Stt_New

            cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            cmbStockCode.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)
            dtpAccDate.SuperTip = GetSuperTips(.Stt_AccountDate, .Stc_AccountDate)
            dtpValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            cmbMasterID.SuperTip = GetSuperTips(.Stt_MasterID, .Stc_MasterID)
            cmbInvType.SuperTip = GetSuperTips(.Stt_InvType, .Stc_InvType)
            cmbCPCode.SuperTip = GetSuperTips(.Stt_CounterPartyCode, .Stc_CounterPartyCode)

            TxtUnit.SuperTip = GetSuperTips(.Stt_UnitFaceValue, .Stc_UnitFaceValue)
            TxtPrice.SuperTip = GetSuperTips(.Stt_Price, .Stc_Price)
            TextYield.SuperTip = GetSuperTips(.Stt_PurchaseYield, .Stc_PurchaseYield)
            txtSCNetProceed.SuperTip = GetSuperTips(.Stt_NetProceed, .Stc_NetProceed)
            TxtExpenses.SuperTip = GetSuperTips(.Stt_Expenses, .Stc_Expenses)
            TxtAmortAccre.SuperTip = GetSuperTips("Amortisation/Accretion", "Please Enter Amortisation/Accretion Amount")
            txtPreAcq.SuperTip = GetSuperTips("Pre-Acqusition Interest", "Pre-Acqusition Interest")

            txtIncome.SuperTip = GetSuperTips(.Stt_Income, .Stt_Income)
            txtExchgRate.SuperTip = GetSuperTips(.Stt_Exchange, .Stc_ExchangeRate)
            lstRemarks.SuperTip = GetSuperTips(.Col_Remarks, "Please Enter Remarks")

            txtCost.SuperTip = GetSuperTips(.Stt_Cost, .Stc_Cost)
            txtGains.SuperTip = GetSuperTips(.Stt_Gains, .Stc_Gains)

            Me.BtnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            Me.btnReset.SuperTip = GetSuperTips(.Stt_Reset, .Stc_Reset)

            Me.ChkTranMethod.SuperTip = GetSuperTips("Average Method", "Forced Average Method for Fund Setting as Parcel Method")

        End With

        Me.dtpMaturityDate.SuperTip = GetSuperTips(MYLanguage.Stt_MaturityDate, MYLanguage.Stc_MaturityDate)

        Init()
    End Sub
    ''' <summary>
    ''' Resets every input to its default. It does not touch ChkNew, ChkTranMethod or cmbEventID, so
    ''' those keep their state across a reset or save.
    ''' </summary>
    Private Sub Init()
        ' Turned off before the amount boxes are written. Otherwise each assignment below would
        ' fire Txt_EditValueChanged or TxtCost_EditValueChanged and recompute from a mix of old
        ' and new values.
        bCalc = False

        TxtAmortAccre.Text = 0.00#
        TxtExpenses.Text = 0.00#
        ' The price defaults to 100 while the unit is 0, so the cost formula Unit * Price / 100
        ' gives 0, which agrees with the zero cost set below.
        TxtPrice.Text = 100

        TextYield.Text = 0.0#
        txtSCNetProceed.Text = 0.0#
        TxtUnit.Text = 0.0#

        txtPreAcq.Text = 0.0#
        txtIncome.Text = 0.0#
        ' The rate defaults to 1 until GetExchgRate can read a real rate from a chosen fund and
        ' stock.
        txtExchgRate.Text = 1.0#

        txtGains.Text = 0.0#
        txtCost.Text = 0.0#
        lstRemarks.Text = ""


        dtpReversalDate.Enabled = False

        ' The other three pickers copy this date, so all dates start on the business date. The
        ' reversal date is not updated again if the accounting date changes later.
        dtpAccDate.DateTime = dtBizDate
        dtpReversalDate.DateTime = dtpAccDate.DateTime
        dtpValueDate.DateTime = dtpAccDate.DateTime
        dtpMaturityDate.DateTime = dtpAccDate.DateTime

        ' Setting the combos to empty fires their EditValueChanged handlers, but each handler
        ' returns early on an empty value, so no service calls happen here.
        cmbStockCode.SetMyValue("")
        cmbMasterID.SetMyValue("")
        cmbFundCode.SetMyValue("")
        cmbInvType.SetMyValue("")

        cmbCPCode.SetMyValue("")

        ' Clears error markers left by an earlier failed Validate, so the fresh form shows none.
        RemoveCtrlValidation()
        ' Turned back on only after every field holds a consistent default, so later user edits
        ' recalculate normally.
        bCalc = True
    End Sub

#Region "Combobox Event"
    ''' <summary>
    ''' v_skey is Nothing when called from the glyph button, which loads the full list, and the
    ''' typed text when called from ProcessNewValue, which narrows the list. A control name not
    ''' listed below loads nothing.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Dim dtSource As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Dim GridColList, GridHeaderList, GridWidthList As String

        Try
            With v_ObjCtrl.Properties

                Select Case v_ObjCtrl.Name

                    Case "cmbInvType"
                        ModClientUtility.QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)

                    Case "cmbFundCode"
                        ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)

                    Case "cmbStockCode"
                        ' Offers only active BND securities whose maturity date is on or after the
                        ' current business date, read again at each load.
                        ModClientUtility.QuickCMBLoad("BNDSECURITYPDF", v_ObjCtrl, v_skey, "qProductType = 'BND' and Inactive =0 and MaturityDate >='" & ModClientUtility.DbDate(FendarenServices.UtilityService.GetBoBizDate(0, 0)) & "'", Nothing, Nothing, Nothing, 0, 0)

                    Case "cmbCPCode"
                        GridColList = "qCPCode|CPName" 'Column Name
                        GridHeaderList = "Counter Party Code|Counter Party Name" 'Column Header
                        GridWidthList = "100|250" 'Column Width

                        ' The column, header and width lists are pipe-separated and matched by
                        ' position, so changing one list means changing the other two to keep the
                        ' same order and count.
                        dtSource = FendarenServices.UtilityService.GetLookUpData(GridColList, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPType in (2,3,4)", Nothing, Nothing)

                        ModClientUtility.SetCMB(v_ObjCtrl, dtSource, GridColList, GridHeaderList, GridWidthList, 0, 0)

                    Case "cmbMasterID"
                        ' Master IDs are narrowed to the chosen fund and stock, with single quotes
                        ' doubled so the values fit inside the quoted literals. The HistoryDate
                        ' used is the accounting date's work day, unless that day equals
                        ' dtCycleDate; then the fixed literal 01-JAN-3000 is used instead. Pick
                        ' fund and stock first, or the filter matches on empty codes.
                        ModClientUtility.QuickCMBLoad("MASTERID", v_ObjCtrl, v_skey, "HistoryDate ='" & IIf(FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY") = dtCycleDate, CDate("01-JAN-3000"), FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY")) & "' AND qFundCode ='" & Replace(Convert.ToString(Me.cmbFundCode.EditValue), "'", "''") & "' AND qStockCode ='" & Replace(Convert.ToString(Me.cmbStockCode.EditValue), "'", "''") & "'", "qMasterID|PurchaseDate|UnitFaceValue", "Master ID|Purchase Date|Unit", "250|100|100", 0, 0)

                End Select

            End With
        Catch ex As Exception
            ' The exception is rethrown only when the PresentationPolicy handler asks for it;
            ' otherwise it is absorbed and the handler simply ends. The same pattern repeats in
            ' every handler below.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown glyph button loads data, so other buttons on the editor do not
            ' trigger a service call.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCmbCtrl(sender)
                ' The popup is opened after loading so the fresh list shows at once. The
                ' late-bound call relies on sender being a lookup editor.
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' An empty entry is ignored, so clearing the text does not run a query.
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
    ''' <summary>
    ''' Needs both fund and stock. It converts from the stock's currency to the fund's currency on
    ''' the accounting date, using the FX source stored on the fund row. If either code is empty,
    ''' the rate box keeps its current value.
    ''' </summary>
    Private Sub GetExchgRate()
        Dim sFromCCY As String = ""
        Dim sToCCY As String = ""
        Dim iSource As Integer = 0

        If Me.cmbFundCode.EditValue <> "" And Me.cmbStockCode.EditValue <> "" Then
            sFromCCY = FendarenServices.UtilityService.GetStockCurrency(Me.cmbStockCode.EditValue)
            sToCCY = FendarenServices.UtilityService.GetFundCurrency(Me.cmbFundCode.EditValue)
            ' The fund row is looked up by the combo's displayed Text rather than its EditValue,
            ' so this depends on the displayed text matching qFundCode.
            iSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", Me.cmbFundCode.Text, "")
            Me.txtExchgRate.Text = FendarenServices.UtilityService.GetExchangeRate(Me.dtpAccDate.EditValue, sToCCY, sFromCCY, 1, "T", 1, String.Empty, String.Empty, iSource)
        End If
    End Sub
    ''' <summary>
    ''' Sets both iCycle and dtCycleDate together from the fund and stock. If either code is empty,
    ''' both keep their previous values, starting from 0 and the business date.
    ''' </summary>
    Private Sub GetCloseCycle()
        If Me.cmbFundCode.EditValue <> "" And Me.cmbStockCode.EditValue <> "" Then
            iCycle = FendarenServices.UtilityService.GetCloseCycle(Me.cmbFundCode.EditValue, Me.cmbStockCode.EditValue)
            dtCycleDate = FendarenServices.UtilityService.GetBoBizDate(iCycle, 0)
        End If
    End Sub
#End Region

#Region "Form Event"
    Private Sub RemoveCtrlValidation()
        ' Covers every validated input. A new validated control must be added here as well, or its
        ' error marker will survive a reset.
        For Each ctrl In {Me.cmbFundCode, Me.cmbStockCode, Me.cmbMasterID, Me.cmbInvType, Me.cmbCPCode, Me.TxtUnit, Me.TxtPrice, Me.TextYield, Me.txtSCNetProceed, Me.txtExchgRate, Me.TxtExpenses, Me.TxtAmortAccre, Me.txtPreAcq, Me.txtIncome, Me.txtCost, Me.txtGains}
            Me.DxVMultipurposeTrn.RemoveControlError(ctrl)
        Next
    End Sub
    ''' <summary>
    ''' Checking New fixes the event ID to "N" and locks it. That in turn fires
    ''' cmbEventID_EditValueChanged, which disables the reversal date. Unchecking clears the ID so
    ''' an existing event can be chosen, and the button caption changes from Save to Edit.
    ''' </summary>
    Private Sub ChkNew_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNew.CheckedChanged
        Try
            If Me.ChkNew.Checked Then
                Me.cmbEventID.SetMyValue("N")
                Me.cmbEventID.Enabled = False
                Me.BtnSave.Text = "Save"
            Else
                Me.cmbEventID.SetMyValue("")
                Me.cmbEventID.Enabled = True
                Me.BtnSave.Text = "Edit"
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Checking the average method clears and locks the master ID, so no single position is sent.
    ''' BtnSave then passes 5 as the transaction method instead of 0.
    ''' </summary>
    Private Sub ChkTranMethod_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTranMethod.CheckedChanged
        Try
            If Me.ChkTranMethod.Checked Then
                Me.cmbMasterID.EditValue = ""
                Me.cmbMasterID.Enabled = False
            Else
                Me.cmbMasterID.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
#End Region

#Region "Button Event"
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        Try
            ' Nothing is sent unless the validation provider accepts every rule-bound control and
            ' the user confirms.
            If DxVMultipurposeTrn.Validate() Then
                If MsgBox("Would you like to continue save?", MsgBoxStyle.OkCancel, "Confirm Saving") = MsgBoxResult.Ok Then
                    Dim iTranMethod As Integer = IIf(ChkTranMethod.Checked, 5, 0)

                    ' The text boxes are converted with CDbl, so a non-numeric entry throws here
                    ' and goes to the exception policy before anything is saved.
                    FendarenServices.RadarPortFolioService.AddBNDMultipurposeTrn(
                                                         Me.cmbFundCode.EditValue,
                                                         Me.cmbStockCode.EditValue,
                                                         Me.cmbMasterID.EditValue,
                                                         iTranMethod,
                                                         dtpAccDate.DateTime,
                                                         dtpValueDate.DateTime,
                                                         dtpReversalDate.DateTime,
                                                         CDbl(Me.TxtUnit.Text),
                                                         CDbl(Me.TxtPrice.Text),
                                                         CDbl(IIf(Me.TextYield.Text = 0, 1, Me.TextYield.Text)),
                                                         CDbl(Me.txtSCNetProceed.Text),
                                                         CDbl(Me.TxtExpenses.Text),
                                                         CDbl(Me.TxtAmortAccre.Text),
                                                         CDbl(Me.txtPreAcq.Text),
                                                         Me.lstRemarks.Text,
                                                         dtpMaturityDate.DateTime,
                                                         Me.txtExchgRate.Text,
                                                         Me.txtIncome.Text,
                                                         Me.cmbInvType.EditValue,
                                                         "",
                                                         Me.cmbCPCode.EditValue,
                                                         Me.txtCost.Text,
                                                         Me.txtGains.Text
                                                         )

                    MsgBox("Done", MsgBoxStyle.Information, "Multipurpose Transaction")
                    ' After a successful save the form resets for the next entry. The New and
                    ' average method checkboxes and the event ID keep their values.
                    Init()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbEventID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbEventID.EditValueChanged
        Try
            ' "N" is the value ChkNew sets, so new events never take a reversal date. Any other
            ' event ID lets the user set one.
            If Me.cmbEventID.EditValue = "N" Then
                Me.dtpReversalDate.Enabled = False
            Else
                Me.dtpReversalDate.Enabled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Dim dsBDNData As RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable

        Try
            ' An empty value, such as the one Init writes, skips all lookups.
            If Me.cmbStockCode.EditValue <> "" Then

                dsBDNData = New RS_SDFBond.dsSDFBond.aaBndSecurityPdfDataTable
                dsBDNData = FendarenServices.SDFBondService.GetBndSecurityByStockCode(Me.cmbStockCode.EditValue)

                ' The maturity picker is filled only when the bond row exists, and it takes
                ' EffectiveMaturity from the first row returned. Otherwise the picker keeps its
                ' previous date.
                If dsBDNData.Rows.Count > 0 Then
                    dtpMaturityDate.DateTime = dsBDNData(0).EffectiveMaturity
                End If

                ' Both calls need the fund as well. If only the stock is chosen so far, they do
                ' nothing and run again when the fund is picked.
                GetExchgRate()
                GetCloseCycle()


            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the investment type and purchase yield from the position history of the chosen master
    ''' ID. The HistoryDate is the accounting date's work day, replaced by the literal 01-JAN-3000
    ''' when that day equals dtBizDate. This is not the same comparison the master ID lookup makes
    ''' against dtCycleDate.
    ''' </summary>
    Private Sub cmbMasterID_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMasterID.EditValueChanged
        Try
            If Me.cmbMasterID.EditValue <> "" And Me.cmbMasterID.EditValue IsNot Nothing Then
                Me.cmbInvType.SetMyValue(FendarenServices.UtilityService.GetDesc("qInvType", "BoAAAPositionMstHst", "qMasterID", Me.cmbMasterID.EditValue, _
                                                                               " And HistoryDate = '" & IIf(FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY") = dtBizDate, CDate("01-JAN-3000"), FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY")) & "'"))
                ' The yield is passed through CDbl, so an empty or non-numeric lookup result
                ' throws and goes to the exception policy, leaving the investment type already set
                ' above.
                Me.TextYield.Text = CDbl(FendarenServices.UtilityService.GetDesc("PurchaseYTM", "BoAAAPositionMstHst", "qMasterID", Me.cmbMasterID.EditValue, _
                                                                        " And HistoryDate = '" & IIf(FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY") = dtBizDate, CDate("01-JAN-3000"), FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, 0, "MY")) & "'"))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            If Me.cmbFundCode.EditValue <> "" And Me.cmbFundCode.EditValue IsNot Nothing Then

                ' The fund's default investment type for BND on the accounting date is applied
                ' only when no master ID is chosen, so a type taken from a master position is not
                ' overwritten.
                If Me.cmbMasterID.EditValue = "" Then
                    Me.cmbInvType.SetMyValue(FendarenServices.UtilityService.GetTranInvType(Me.cmbFundCode.EditValue, "", "BND", Me.dtpAccDate.EditValue, "", True))
                End If

                GetExchgRate()
                GetCloseCycle()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Only the exchange rate depends on the accounting date here. The close cycle and the master
    ''' ID filter are not refreshed until their own triggers run.
    ''' </summary>
    Private Sub dtpAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccDate.EditValueChanged
        Try
            GetExchgRate()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' txtCost is among these sources, so a cost change made by TxtCost_EditValueChanged flows on
    ''' into net proceeds.
    ''' </summary>
    Private Sub Txt_EditValueChanged(sender As Object, e As EventArgs) Handles txtPreAcq.EditValueChanged,
                                                                                txtIncome.EditValueChanged,
                                                                                txtCost.EditValueChanged,
                                                                                txtGains.EditValueChanged,
                                                                                TxtExpenses.EditValueChanged,
                                                                                TxtAmortAccre.EditValueChanged

        Try
            If bCalc Then
                ' Each term is rounded to 2 places away from zero before it is summed. For
                ' example, cost 1000.005 becomes 1000.01; with expenses 10, amortisation 5,
                ' pre-acquisition 2, income 3 and gains 0, net proceeds = -1000.01 - 10 + 5 - 2 +
                ' 3 + 0 = -1004.01. A non-numeric entry makes CDec throw and leaves the old value.
                txtSCNetProceed.Text = -Math.Round(CDec(txtCost.Text), 2, MidpointRounding.AwayFromZero) -
                    Math.Round(CDec(TxtExpenses.Text), 2, MidpointRounding.AwayFromZero) +
                    Math.Round(CDec(TxtAmortAccre.Text), 2, MidpointRounding.AwayFromZero) -
                    Math.Round(CDec(txtPreAcq.Text), 2, MidpointRounding.AwayFromZero) +
                    Math.Round(CDec(txtIncome.Text), 2, MidpointRounding.AwayFromZero) +
                    Math.Round(CDec(txtGains.Text), 2, MidpointRounding.AwayFromZero)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Unit and price drive cost. Writing txtCost then fires Txt_EditValueChanged, so one edit here
    ''' updates both cost and net proceeds.
    ''' </summary>
    Private Sub TxtCost_EditValueChanged(sender As Object, e As EventArgs) Handles TxtPrice.EditValueChanged, TxtUnit.EditValueChanged
        Try
            If bCalc Then
                ' Cost is unit times price as a percentage, rounded to 2 places away from zero.
                ' For example, unit 1,000,000 at price 98.125 gives 981,250.00, and unit 333 at
                ' price 100.5 gives 334.665, which rounds to 334.67.
                txtCost.Text = Math.Round(CDec(TxtUnit.Text) * CDec(TxtPrice.Text) / 100, 2, MidpointRounding.AwayFromZero)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

End Class
