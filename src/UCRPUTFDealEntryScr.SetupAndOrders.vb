' Runs an order entry screen for fund transactions together with an enquiry grid of existing
' orders for edit or reversal. The constructor attaches shared combo handlers, then calls
' InitialiseEnquiry, which loads the grid through LoadOrder, and then Initialise, which clears the
' entry fields. LoadOrder turns the enquiry filters into wildcard or two-letter codes, fetches
' rows from the service, adds the client-side Select and EffectiveCancelPrice columns and binds
' the result to the grid. SaveOrder sends only the grid rows marked E or N back to the service.
' Class-level amounts such as dGrossProceed mirror the calc controls, and the bCalc flag is
' cleared while the fields are being reset.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Internal
Imports System.Deployment.Application
Imports DevExpress.XtraEditors.Repository

Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Set to False while Initialise resets the fields and back to True at its end;
    ''' GetActiveCampaignCode does nothing while it is False.
    ''' </summary>
    Dim bCalc As Boolean = True
    Dim sColID As String
    Dim sBreachDesc As String = ""
    Dim iUpfrCalMethod As Integer = 0
    Dim iSettLag As Integer = 0
    ''' <summary>
    ''' Holds "%%" (the wildcard meaning no company filter) unless GetFundCompanyID finds a stock
    ''' code to resolve.
    ''' </summary>
    Dim sFundCompanyID As String = ""
    ''' <summary>
    ''' CStr(True) stores the string "True", not a Boolean.
    ''' </summary>
    Dim reCalOnOff As String = CStr(True)
    ''' <summary>
    ''' Fetched from the service once, when the control is constructed; it is the default trade date
    ''' and enquiry date range until the control is recreated.
    ''' </summary>
    Dim g_dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim g_dtCycleDate As Date
    Dim dValiDateOrder As DxValidationProvider
    Dim DPeriod As DataTable

#Region "Control Values"
    Dim cmbgCPCode As New RepositoryItemLookUpEdit
    Dim cmbgBankAcc As New RepositoryItemLookUpEdit

#End Region

#Region "Constructor & Destructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' Every lookup combo shares the same three handlers, so any per-combo behaviour has to be
        ' told apart inside those handlers.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbCampaignCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCampaignCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCampaignCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbEFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEFundCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbEAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEAgentCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbEStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEStockCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbBankAccNo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbBankAccNo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBankAccNo.Spin, AddressOf CmbControl_Spin

        ' Settlement method, CP code and PRS contribution type get no ProcessNewValue handler, so
        ' a typed value that is not in the list is not routed through CmbControl_ProcessNewValue
        ' for these combos.
        AddHandler cmbSettleMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbSettleMethod.Spin, AddressOf CmbControl_Spin

        AddHandler cmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPCode.Spin, AddressOf CmbControl_Spin


        AddHandler cmbPRSContributeType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbPRSContributeType.Spin, AddressOf CmbControl_Spin


        AddHandler gvOrderList.ShowingEditor, AddressOf gvOrderList_ShowingEditor

        ' These are the controls whose validation errors ResetScreen clears through
        ' RemoveControlValidateError.
        objValidate = New Object() {cmbFundCode, cmbStockCode, cmbAgentCode, cmbCampaignCode, cmbCPCode}
        gcOrderList.DataSource = Nothing
        btnSave.Enabled = False
        ' The enquiry defaults are set and the grid is loaded first; Initialise then clears the
        ' entry side and sets the enquiry combos to ALL again.
        InitialiseEnquiry()
        Initialise()

    End Sub

#End Region

#Region "Sub Form Function"

    Private Sub Initialise()
        Try
            ' Lowered for the whole reset so that changing the combos below does not trigger the
            ' agent-based campaign lookup.
            bCalc = False
            ' Set Focus when Screen Invoked
            dtpTradeDate.Focus()

            sFundCode = "" '' Global Variable for Current Selected Parameter
            sAgentcode = ""
            sStockcode = ""
            sOriFundCode = ""
            sFundName = ""
            dGrossProceed = 0
            dUpFrontAmount = 0
            dCpgUpFrontAmt = 0
            dCommAmount = 0
            dCpgCommAmt = 0
            dUpfrontRebate = 0
            dCommAdj = 0
            dOrderUnit = 0
            dBankCharges = 0
            dUpfrontGST = 0
            ' "%%" is the wildcard form used for an unfiltered company.
            sFundCompanyID = "%%"

            txtChargeCode.Text = "N/A"
            ' "NEW" in the order ID box marks an order that has not been saved yet.
            txtOrderID.Text = "NEW"
            dtpTradeDate.EditValue = g_dtBizDate
            ' The value date, expected settlement date and actual settlement date all start equal
            ' to the trade date, which is the business date.
            dtpValueDate.EditValue = dtpTradeDate.EditValue

            cmbFundCode.SetMyValue("") '' Set Combo Value as Blank
            cmbAgentCode.SetMyValue("") '' Set Combo Value as Blank
            cmbStockCode.SetMyValue("") '' Set Combo Value as Blank

            cmbEFundCode.SetMyValue("ALL")
            cmbEAgentCode.SetMyValue("ALL")
            cmbEStockCode.SetMyValue("ALL")

            cmbETrnCode.SelectedIndex = 0   ''Set Combo Box Selected Index to 0

            cmbCPCode.SetMyValue("")

            cmbTrnCode.SelectedIndex = 0


            dtpExpSettleDate.EditValue = dtpTradeDate.EditValue
            dtpActualSettle.EditValue = dtpTradeDate.EditValue

            cmbSettleMethod.SetMyValue("OT")
            cmbPRSContributeType.SetMyValue(0)


            ' The campaign combo is loaded before "N/A" is selected, so the selection is made
            ' against a populated list.
            LoadCmb(cmbCampaignCode, "N/A")

            cmbCampaignCode.SetMyValue("N/A")
            calcGrossProceed.Value = 0
            calcOrderUnits.Value = 0
            calcOrderPrice.Value = 0

            ListRemarks.Items.Clear()
            calcUpfChargeRate.Value = 0
            ' Format(0, "0.00%") yields "0.00%", the blank display for every rate box here.
            txtCpgUpFrontRate.Text = Format(0, "0.00%")
            calcUpfChargeAmt.Value = 0
            calcCpgUpfrontAmt.Value = 0
            calcTotUpfCharge.Value = 0

            txtActualUpfRate.Text = Format(0, "0.00%")
            txtActualCommRate.Text = Format(0, "0.00%")
            calcUpfRebate.Value = 0

            txtBaseCommRate.Text = Format(0, "0.00%")
            txtCpgCommRate.Text = Format(0, "0.00%")
            calcBaseCommAmt.Value = 0
            calcCpgCommAmt.Value = 0
            calcTotCommAmt.Value = 0
            calcCommAdj.Value = 0
            calcBankCharges.Value = 0
            calcNetProceed.Value = 0

            CalcUpfrontGSTAmt.Value = 0
            RGInvestMode.SelectedIndex = 0
            txtReferenceId.Text = ""
            txtReleaseControl.Text = ""
            mmRemarks.Text = ""
            cmbBankAccNo.SetMyValue("")

            GetEPFTrnCode()  ''Get EPF TrnCode

            sBreachDesc = ""
            iUpfrCalMethod = 0
            iSettLag = 0

            chkFullRedeem.Checked = False
            ' Full redemption starts unticked and disabled on every reset.
            chkFullRedeem.Enabled = False

            bCalc = True
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub InitialiseEnquiry()
        Try

            ceActionType.SelectedIndex = 0
            ' The range is stored as a "dd-MMM-yyyy" string and then assigned to the date editors,
            ' so both ends start on the business date.
            dtStartDate = Format(g_dtBizDate, "dd-MMM-yyyy")
                dtEndDate = Format(g_dtBizDate, "dd-MMM-yyyy")

                dtpEStartDate.EditValue = dtStartDate
                dtpEEndDate.EditValue = dtEndDate

                cmbEStockCode.SetMyValue("ALL")
                cmbEFundCode.SetMyValue("ALL")
                cmbEAgentCode.SetMyValue("ALL")
            cmbETrnCode.SelectedIndex = 0

            deAccBackDated.EditValue = dtStartDate
                ' The back-dated accounting date stays disabled while its checkbox is unchecked.
                deAccBackDated.Enabled = False
                ceBackDated.CheckState = CheckState.Unchecked
            ceReturnUpFrChar.CheckState = CheckState.Unchecked
            ceReturnUpFrChar.Visible = False
            ' The first grid load uses the business date for both ends of the range and ALL for
            ' every filter.
            LoadOrder()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadOrder()
        Try
            ' The wait form is closed on the normal path, in the handler and once more after the
            ' Try, so it closes whether or not an error occurs.
            ShowWaitForm(True)

            Dim sFund As String = ""
            Dim sAgent As String = ""
            Dim sStock As String = ""
            Dim sOrderCode As String = ""

            ' "ALL" becomes the "%%" wildcard sent to the service; any other text is passed
            ' through as a code.
            sFund = IIf(cmbEFundCode.Text = "ALL", "%%", cmbEFundCode.Text)
            sAgent = IIf(cmbEAgentCode.Text = "ALL", "%%", cmbEAgentCode.Text)
            sStock = IIf(cmbEStockCode.Text = "ALL", "%%", cmbEStockCode.Text)

            ' Each transaction label maps to a two-letter code; a label not listed leaves
            ' sOrderCode as "", not a wildcard.
            Select Case UCase(cmbETrnCode.Text)
                Case "ALL"
                    sOrderCode = "%%"
                Case "PURCHASE"
                    sOrderCode = "UP"
                Case "REDEEM"
                    sOrderCode = "US"
                Case "SWITCH IN"
                    sOrderCode = "UI"
                Case "SWITCH OUT"
                    sOrderCode = "UO"
                Case "TRANSFER IN"
                    sOrderCode = "UJ"
                Case "TRANSFER OUT"
                    sOrderCode = "UK"
            End Select

            Dim dt As New DataTable

            ' Both references are cleared before the reload so the grid never shows the previous
            ' result while the service call runs.
            DTOrder = Nothing
            gcOrderList.DataSource = Nothing
            ' ceActionType.SelectedIndex is passed as a number, so the order of its items decides
            ' which action type the service is asked for.
            dt = FendarenServiceRef.FendarenServices.RadarUTFService.GetEditnReversalView(dtpEStartDate.EditValue, dtpEEndDate.EditValue, sFund, sStock, sAgent, sOrderCode, ceActionType.SelectedIndex)

            ' Select is a client-side tick column that the service table does not supply.
            Dim col2 As New DataColumn("Select", GetType(Boolean))
            dt.Columns.Add(col2)

            Dim col1 As New DataColumn("EffectiveCancelPrice", GetType(Double))
            ' Cancel price column with a DefaultValue of 1.
            col1.DefaultValue = 1
            dt.Columns.Add(col1)

            ' DefaultView.ToTable copies the rows into a new table, which becomes DTOrder and the
            ' grid source.
            DTOrder = dt.DefaultView.ToTable

            ' Each row's Select is set to False explicitly so it starts unticked and not DBNull.
            For i As Integer = 0 To DTOrder.Rows.Count - 1
                DTOrder(i).Item("Select") = False
            Next

            gcOrderList.DataSource = DTOrder
            gvOrderList.BestFitColumns()
            gvOrderList.ExpandAllGroups()

            ShowWaitForm(False)

        Catch ex As Exception
            ShowWaitForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

        ShowWaitForm(False)
    End Sub

    Private Function SaveOrder(ByRef r_sErrMsg As String) As Boolean
        Try
            ' Starts as False, so if an exception is handled without a rethrow the caller gets
            ' False.
            SaveOrder = False

            Dim dtReturn As New DataTable
            Dim dtWorking As New DataTable
            dtWorking = gcOrderList.DataSource

            ' Only rows whose Remark is 'E' or 'N' are copied to dtReturn; all other grid rows are
            ' left out of the save.
            dtWorking.DefaultView.RowFilter = "Remark = 'E' or Remark = 'N'"
            dtReturn = dtWorking.DefaultView.ToTable
            ' The filter is cleared at once so the grid goes back to showing every row.
            dtWorking.DefaultView.RowFilter = ""

            ' The result and r_sErrMsg both come from the service call.
            SaveOrder = FendarenServiceRef.FendarenServices.RadarUTFService.SaveUTFEntry(dtReturn, r_sErrMsg)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Function

    Private Function GetComboValue(ByVal sender As Object) As String
        Dim sVal As String = ""

        ' Dispatches on the control's Properties.Tag through late binding; any tag other than
        ' "TRN" or "STM", or an unlisted value, returns "". Example: tag "TRN" with value "Redeem"
        ' becomes "REDEEM" after UCase and returns "US".
        Select Case sender.Properties.Tag

            Case "TRN"
                Select Case UCase(sender.EditValue)
                    Case "PURCHASE"
                        sVal = "UP"
                    Case "REDEEM"
                        sVal = "US"
                    Case "SWITCH IN"
                        sVal = "UI"
                    Case "SWITCH OUT"
                        sVal = "UO"
                    Case "TRANSFER IN"
                        sVal = "UJ"
                    Case "TRANSFER OUT"
                        sVal = "UK"
                End Select

            Case "STM"

                ' Only the four known settlement codes pass through unchanged; anything else
                ' returns "".
                Select Case UCase(sender.EditValue)
                    Case "NA"
                        sVal = "NA"
                    Case "RI"
                        sVal = "RI"
                    Case "CQ"
                        sVal = "CQ"
                    Case "BI"
                        sVal = "BI"
                End Select
        End Select
        Return sVal
    End Function
#End Region


#Region "Screen Textbox Validation"
    Private Sub ResetScreen()
        Try
            ' Validation marks are removed before Initialise so no error icons stay next to the
            ' cleared fields.
            RemoveControlValidateError(objValidate)
            btnSave.Enabled = False
            Initialise()
            txtChequeNo.Text = ""
            ' The grid is emptied after the reset, so it stays blank until the orders are loaded
            ' again.
            gcOrderList.DataSource = Nothing

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region


    Private Sub ControlsEnable(ByVal v_ControlsObj() As Object, ByVal v_bEnable As Boolean)
        Try
            For Each obj As Object In v_ControlsObj
                ' Enabled is set through late binding, so every element must be a control that
                ' exposes Enabled.
                obj.Enabled = v_bEnable
            Next
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RemoveControlValidateError(ByVal v_objControl() As Object)
        Try
            For Each obj As Object In v_objControl
                DxValidateOrder.RemoveControlError(obj)
            Next
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CheckUnitNValueRedeem(ByVal v_sType As String, Optional ByRef r_bPass As Boolean = True)
        Try
            r_bPass = True
            ' v_sType chooses whether the gross value ("VALUE") or the units ("UNIT") is checked;
            ' any other value leaves r_bPass True and does not call CalcCharges.
            Select Case v_sType
                Case "VALUE"
                    ' The holding check applies only when cmbTrnCode is at index 1, and Math.Abs
                    ' makes it compare magnitudes. Example: with dCheckTotalValue 1000, an entry
                    ' of -1500 gives 1500 > 1000, so the amount is zeroed and the check fails.
                    If Math.Abs(dGrossProceed) > dCheckTotalValue And cmbTrnCode.SelectedIndex = 1 Then
                        calcGrossProceed.Value = 0
                        dGrossProceed = 0
                        MessageBox.Show("Redeem value cannot be greater than total holding values!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        r_bPass = False
                        Exit Sub
                    Else
                        '' Call Charges to Calculate
                        CalcCharges(False)
                    End If

                Case "UNIT"
                    ' Same rule for units. Example: with 200 held units, an entry of 250 clears
                    ' the units box and sets r_bPass to False.
                    If Math.Abs(dOrderUnit) > dCheckTotalUnit And cmbTrnCode.SelectedIndex = 1 Then
                        calcOrderUnits.Value = 0
                        dOrderUnit = 0
                        r_bPass = False
                        MessageBox.Show("Redeem units cannot be greater than total holding units!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    ElseIf dCheckTotalUnit = 0 And chkFullRedeem.Checked And cmbTrnCode.SelectedIndex = 1 Then
                        chkFullRedeem.Checked = False
                        dOrderUnit = 0
                        r_bPass = False
                        MessageBox.Show("Units Fully Redeem!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        '' Call Charges to Calculate
                        CalcCharges(False)
                    End If
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears a subset of what Initialise clears: the campaign amount boxes, the total upfront and
    ''' total commission boxes, and dUpfrontGST keep their values.
    ''' </summary>
    Private Sub ResetCalcEditControl()
        Try
            calcGrossProceed.Value = 0
            calcOrderUnits.Value = 0
            calcOrderPrice.Value = 0

            calcUpfChargeRate.Value = 0
            txtCpgUpFrontRate.Text = Format(0, "0.00%")
            calcUpfChargeAmt.Value = 0
            txtActualUpfRate.Text = Format(0, "0.00%")
            txtActualCommRate.Text = Format(0, "0.00%")
            calcUpfRebate.Value = 0

            txtBaseCommRate.Text = Format(0, "0.00%")
            txtCpgCommRate.Text = Format(0, "0.00%")
            calcBaseCommAmt.Value = 0
            calcCommAdj.Value = 0
            calcBankCharges.Value = 0
            calcNetProceed.Value = 0
            CalcUpfrontGSTAmt.Value = 0

            dGrossProceed = 0
            dUpFrontAmount = 0
            dCpgUpFrontAmt = 0
            dCommAmount = 0
            dCpgCommAmt = 0
            dUpfrontRebate = 0
            dCommAdj = 0
            dOrderUnit = 0
            dBankCharges = 0

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GetActiveCampaignCode()
        ' Needs an agent code and bCalc True; the service picks the campaign from the trade date
        ' and the agent.
        If sAgentcode <> "" And bCalc = True Then
            cmbCampaignCode.SetMyValue(FendarenServiceRef.FendarenServices.RadarUTFService.GetAtiveCampaignCode(dtpTradeDate.EditValue, sAgentcode))
        End If
    End Sub

    Private Sub GetFundCompanyID()
        ' The entry-side stock code takes precedence; the enquiry stock code is used only when the
        ' entry code is blank.
        If sStockcode <> "" Then
            sFundCompanyID = FendarenServiceRef.FendarenServices.RadarUTFService.GetCompanyIDByStockCode(sStockcode)
        ElseIf cmbEStockCode.EditValue <> "" AndAlso CType(cmbEStockCode.EditValue, String) <> "ALL" Then
            sFundCompanyID = FendarenServiceRef.FendarenServices.RadarUTFService.GetCompanyIDByStockCode(CType(cmbEStockCode.EditValue, String))
        Else
            sFundCompanyID = "%%"
        End If
    End Sub

End Class
