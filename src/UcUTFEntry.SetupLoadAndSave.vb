' Part of the order-entry user control that prepares the form, fills the order grid from the UTF
' service and sends grid rows back for saving. The constructor attaches the shared combo handlers,
' fixes the grid column order, then calls Initialise, InitialiseEnquiry and LoadOrder in turn.
' LoadOrder rebuilds the grid table from the service each time, adding display columns and status
' text, and carries over rows whose Remark is 'N' from whatever table the grid held before.
' SaveOrder reads the same grid table and submits only rows whose Remark is 'E' or 'N', so the
' Remark column is the shared flag between loading, editing and saving.
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Partial Public Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Every lookup combo shares the same three handlers, so any per-combo behaviour has to be
        ' decided inside those handlers rather than here.
        AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbAccountCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAccountCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAccountCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbCampaignCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCampaignCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCampaignCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbEFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEFundCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbEAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEAgentCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbEAccountCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbEAccountCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbEAccountCode.Spin, AddressOf CmbControl_Spin

        AddHandler cmbBankAccNo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbBankAccNo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbBankAccNo.Spin, AddressOf CmbControl_Spin

        ' These last three combos get no ProcessNewValue handler, so text typed into them that is
        ' not in their list is not passed to CmbControl_ProcessNewValue.
        AddHandler cmbSettleMethod.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbSettleMethod.Spin, AddressOf CmbControl_Spin

        AddHandler cmbPRSContributeType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbPRSContributeType.Spin, AddressOf CmbControl_Spin

        AddHandler cmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPCode.Spin, AddressOf CmbControl_Spin

        'Set controls for validation
        objValidate = New Object() {cmbFundCode, cmbAccountCode, cmbAgentCode, cmbCampaignCode}

        'Set control display sequence in the listing
        objVisibleIndex = New Object() {gccDelete, gccStatusDesc, gccOrderID, _
                        gccAccountCode, gccOriAccCode, gccAccName, gccFundCode, gccAgentCode, _
                        gccTrnDesc, gccTradeDate, gccValueDate, gccActSettleDate, gccOrderUnits, _
                        gccFullRedeem, gccOrderPrice, gccGrossProceed, gccUPFrCharRate, gccTotUPFrCharge, _
                        gccUpfrontGST, gccBankCharges, gccNetInvAmt, gccTotCommAmt, _
                        gccBankAccNo, gccReferenceNo, gccReleaseControl, gccEPFTransactionCode, _
                        gccPRSContributeType, gccBreachID, gccRemarks}


        ' Each column's position in objVisibleIndex becomes its VisibleIndex, so gccDelete is
        ' shown first and gccRemarks last; reordering the array reorders the grid. The property is
        ' reached late-bound through Object, so every element must expose VisibleIndex.
        Dim i As Integer = 0
        For Each row In objVisibleIndex
            row.visibleindex = i
            i = i + 1
        Next

        ' With no DataSource, LoadOrder finds no earlier table and carries no 'N' rows into the
        ' first load.
        gcOrderList.DataSource = Nothing

        btnSave.Enabled = False

        ' Entry fields are reset first, then the enquiry filters, then the grid is filled; the
        ' cheque number and enquiry totals are cleared only after the load.
        Initialise()
        InitialiseEnquiry()
        LoadOrder()
        txtChequeNo.Text = ""
        calcETotalAmount.Value = 0
        calcETotalUnits.Value = 0
        dtpTradeDate.Focus()
        XtraTabControl1.Select()

    End Sub
    Private Sub Initialise()
        Try
            ' bCalc is held False while the many fields below are reset and set back to True only
            ' as the last step.
            bCalc = False
            dtpTradeDate.Focus()
            sFundCode = "" ' Default Fund 
            sAgentcode = ""
            sAccountcode = ""
            sOriAccCode = ""
            sAccountName = ""
            dProceed = 0
            dUpFrontAmount = 0
            dCpgUpFrontAmt = 0
            dCommAmount = 0
            dCpgCommAmt = 0
            dUpfrontRebate = 0
            dCommAdj = 0
            dOrderUnit = 0
            dBankCharges = 0
            dUpfrontGST = 0
            txtChargeCode.Text = "N/A"
            txtOrderID.Text = "NEW"
            ' The trade date starts at the business date, and the value, expected settle and
            ' actual settle dates all copy it.
            dtpTradeDate.EditValue = g_dtBizDate
            dtpValueDate.EditValue = dtpTradeDate.EditValue
            cmbFundCode.SetMyValue("")
            cmbAgentCode.SetMyValue("")
            cmbAccountCode.SetMyValue("")
            cmbCPCode.SetMyValue("")

            ' Index 0 selects the first transaction code in the list.
            cmbTrnCode.SelectedIndex = 0

            dtpExpSettleDate.EditValue = dtpTradeDate.EditValue
            dtpActualSettle.EditValue = dtpTradeDate.EditValue
            cmbSettleMethod.SetMyValue("OT")
            cmbPRSContributeType.SetMyValue("0")

            ' The campaign list is loaded with "N/A" as its argument so that the "N/A" value set
            ' on the next line can be selected.
            LoadCmb(cmbCampaignCode, "N/A")
            cmbCampaignCode.SetMyValue("N/A")

            calcProceed.Value = 0
            calcOrderUnits.Value = 0
            calcOrderPrice.Value = 0
            calcUpfChargeRate.Value = 0
            ' Rates are shown as percentage text, so zero becomes "0.00%".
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
            calcNetInvAmt.Value = 0
            CalcUpfrontGSTAmt.Value = 0
            ListRemarks.Items.Clear()
            ListBreachDetails.Items.Clear()
            RGInvestMode.SelectedIndex = 0


            lblOrderID.Text = ""
            txtReferenceId.Text = ""
            txtReleaseControl.Text = ""
            mmRemarks.Text = ""

            'Set Batch 
            cmbBankAccNo.SetMyValue("")
            GetEPFTrnCode()

            ' Clearing the breach ID and table drops any breach details left from the previous
            ' order.
            sBreachID = ""
            DTBreach.Clear()

            iUpfrCalMethod = 0
            iSettLag = 0

            chkFullRedeem.Checked = False
            ' Full redeem starts unchecked and cannot be ticked until some other code enables it.
            chkFullRedeem.Enabled = False

            bCalc = True

        Catch ex As Exception
            ' The exception policy decides the outcome: on True the error is rethrown, otherwise
            ' it is absorbed and the method returns with the form only partly reset.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub

    Private Sub InitialiseEnquiry()
        Try
            ' The business date is turned into day, abbreviated month and year text, and that text
            ' is what the date pickers receive.
            dtStartDate = Format(g_dtBizDate, "dd-MMM-yyyy")
            dtEndDate = Format(g_dtBizDate, "dd-MMM-yyyy")
            dtpEStartDate.EditValue = dtStartDate
            dtpEEndDate.EditValue = dtEndDate

            LoadCmb(cmbEFundCode, "")
            LoadCmb(cmbEAgentCode, "")
            LoadCmb(cmbEAccountCode, "")
            ' After loading each list with an empty argument, "ALL" is shown as the initial filter
            ' text.
            cmbEAccountCode.Text = "ALL"
            cmbEFundCode.Text = "ALL"
            cmbEAgentCode.Text = "ALL"

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub
    Private Sub LoadOrder()
        Try
            ' This local sFundCode hides the class field of the same name, so setting it here
            ' leaves the entry form's value alone. Both filters are "%%" and the date range spans
            ' 1900 to 3000, so the service is asked for all entries.
            Dim sFundCode As String = ""
            Dim sAcc As String = ""
            sFundCode = "%%"
            sAcc = "%%"

            Dim Dt As New DataTable
            Dim Dtv As New DataTable

            ' The grid's current table, if any, is filtered to Remark 'N', copied into Dtv and
            ' then unfiltered again. When the grid has no table, Dtv stays an empty new table.
            Dt = gcOrderList.DataSource
            If Dt IsNot Nothing Then
                Dt.DefaultView.RowFilter = "Remark = 'N'"
                Dtv = Dt.DefaultView.ToTable()
                Dt.DefaultView.RowFilter = ""
            End If

            Dim sStatus As String

            Dim DtEntry As New DataTable

            DtEntry = FendarenServices.RadarUTFService.GetUTFEntryView(sAcc, sFundCode, "01-JAN-1900", "01-JAN-3000")

            gcOrderList.DataSource = Nothing

            ' Each added column has a default, so every fetched row starts with Remark "U", status
            ' "Pending", type "Purchase" and zero totals until the loop below overwrites them.
            Dim Delete As New DataColumn("Delete", GetType(System.String))
            Delete.DefaultValue = "Delete"
            DtEntry.Columns.Add(Delete)

            Dim Remark As New DataColumn("Remark", GetType(System.String))
            Remark.DefaultValue = "U"
            DtEntry.Columns.Add(Remark)

            Dim StatusDesc As New DataColumn("StatusDesc", GetType(System.String))
            StatusDesc.DefaultValue = "Pending"
            DtEntry.Columns.Add(StatusDesc)

            Dim TrnDesc As New DataColumn("TrnDesc", GetType(System.String))
            TrnDesc.DefaultValue = "Purchase"
            DtEntry.Columns.Add(TrnDesc)

            Dim Total As New DataColumn("TotCommAmt", GetType(System.Double))
            Total.DefaultValue = 0
            DtEntry.Columns.Add(Total)

            Dim Totalc As New DataColumn("TotUPFrCharge", GetType(System.Double))
            Totalc.DefaultValue = 0
            DtEntry.Columns.Add(Totalc)

            ' DTOrder is a fresh copy, so removing columns here does not touch DtEntry. Each named
            ' column must be in the service result, because Remove throws when a column is missing
            ' and the rest of the load is then skipped.
            DTOrder = DtEntry.DefaultView.ToTable()

            DTOrder.Columns.Remove("ErrDesc")
            DTOrder.Columns.Remove("qApprovalID")
            DTOrder.Columns.Remove("ApprovedDate")
            DTOrder.Columns.Remove("qUTFGroupID")
            DTOrder.Columns.Remove("ExchgRateSF")
            DTOrder.Columns.Remove("qOrderBreachID")
            DTOrder.Columns.Remove("ExcludeCost")
            DTOrder.Columns.Remove("DealerKeyInDate")
            DTOrder.Columns.Remove("DealerKeyInBy")
            DTOrder.Columns.Remove("CancelDate")
            DTOrder.Columns.Remove("CancelBy")
            DTOrder.Columns.Remove("KeyInDate")
            DTOrder.Columns.Remove("KeyInBy")
            DTOrder.Columns.Remove("SettleGroup")

            For i As Integer = 0 To DTOrder.Rows.Count - 1
                ' The Uploaded code is trimmed before matching. For example, "U" and "T" both
                ' become "Processed", "X" and "R" both become "Rejected", and an unknown code
                ' gives an empty status.
                Select Case DTOrder(i).Item("Uploaded").ToString().Trim()
                    Case "N"
                        sStatus = "Pending"
                    Case "U"
                        sStatus = "Processed"
                    Case "A"
                        sStatus = "Approved"
                    Case "X"
                        sStatus = "Rejected"
                    Case "C"
                        sStatus = "Cancelled"
                    Case "AB"
                        sStatus = "Breached - Pending Approval"
                    Case "AA"
                        sStatus = "Breached - Approved"
                    Case "AX"
                        sStatus = "Breached - Rejected"
                    Case "F"
                        sStatus = "Matched"
                    Case "T"
                        sStatus = "Processed"
                    Case "R"
                        sStatus = "Rejected"
                    Case Else
                        sStatus = ""
                End Select
                DTOrder(i).Item("StatusDesc") = sStatus

                ' qTrnCode is compared as it stands, without the Trim used for Uploaded; only "UP"
                ' and "US" get a description.
                Select Case DTOrder(i).Item("qTrnCode")
                    Case "UP"
                        DTOrder(i).Item("TrnDesc") = "Purchase"
                    Case "US"
                        DTOrder(i).Item("TrnDesc") = "Redeem"
                    Case Else
                        DTOrder(i).Item("TrnDesc") = ""
                End Select
            Next

            If Dtv IsNot Nothing Then
                ' The earlier rows with Remark 'N' are merged into the reloaded table, so entries
                ' still held only in the grid survive a refresh.
                DTOrder.Merge(Dtv, False)
            End If

            gcOrderList.DataSource = DTOrder

            ' Columns are sized to their content and all groups are opened after each reload.
            gvOrderList.BestFitColumns()
            gvOrderList.ExpandAllGroups()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the service's save result and passes its error message back through r_sErrMsg.
    ''' </summary>
    Private Function SaveOrder(ByRef r_sErrMsg As String) As Boolean
        Try

            ' The result stays False if an exception is absorbed by the policy before the service
            ' answers.
            SaveOrder = False


            Dim DTOrderEntry As DataTable
            Dim Dt As New DataTable
            Dim Dtv As New DataTable

            DTOrderEntry = CType(gcOrderList.DataSource, DataTable)
            ' Only rows flagged 'E' or 'N' are sent, and they are copied to Dtv. This filter stays
            ' on the grid table's default view after the method returns.
            DTOrderEntry.DefaultView.RowFilter = "Remark = 'E' or Remark = 'N'"
            Dtv = DTOrderEntry.DefaultView.ToTable()

            ' r_sErrMsg is passed on by reference, so any message the service sets reaches the
            ' caller of SaveOrder.
            SaveOrder = FendarenServices.RadarUTFService.SaveUTFEntry(Dtv, r_sErrMsg)


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Function


End Class
