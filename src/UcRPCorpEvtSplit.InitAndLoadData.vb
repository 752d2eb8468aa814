' Sets up a two-tab user control for splitting or editing corporate event transactions, one event
' at a time in single mode or over a date range in batch mode. The constructor attaches shared
' combo handlers, applies captions, then resets both tabs. In single mode, LoadData("SINGLE")
' fills DTO with candidate transactions; once sEventID is set, LoadSelTrnSplitData fetches that
' event's rows and sorts them into DTSO ("_Ori" rows) and DTS (all others), then binds one of them
' according to rgEditType. Batch mode sorts rows into DTSOB and DTSB the same way and binds DTSB.
' AddNewDataRow appends a zeroed "New" row copied from an existing one.
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo
Imports FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo

Partial Public Class UcRPCorpEvtSplit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Evaluated once when the control is built, then used as the default for every date picker by
    ''' Initialise and InitBatch, so clearing either tab later restores this same date rather than
    ''' fetching a new one.
    ''' </summary>
    Dim dtBizDate As Date = UtilityService.GetBoBizDate(0, 0)

    ''' <summary>
    ''' Event chosen in single mode; an empty string means none, and LoadSelTrnSplitData then only
    ''' clears the split grid.
    ''' </summary>
    Dim sEventID As String = ""
    ''' <summary>
    ''' Set back to True by every call to LoadInit.
    ''' </summary>
    Dim bSelect As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run first, because the handlers, captions and resets below all use
    ''' controls that it creates.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add your initialization code after InitializeComponent().
        AddHandler cmbTrnCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        ' All six combos share the same two handlers, so those handlers have to work out which
        ' combo raised the event from the sender.
        AddHandler cmbTrnCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbBatchTrnCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBatchTrnCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbBatchFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBatchFundCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbBatchStockCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBatchStockCode.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

        xtbCorpEvtSplit.SelectedTabPageIndex = 0
        ApplyUIText()

        ' Each reset covers only its own tab: Initialise the single-mode controls, InitBatch the
        ' batch-mode controls.
        Initialise()
        InitBatch()

    End Sub

    ''' <summary>
    ''' Most captions and tooltips come from MainMdl.MYLanguage; the literal English strings here
    ''' are not taken from it.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            'title for panels/controls
            grpTranDetails.Text = .Str_Transactions
            grpCriteria.Text = .Hdr_SelectionCriteria
            grpFilter.Text = .Hdr_FilterCriteria

            xtpSingleMode.Text = "Single Mode"
            xtpBatchMode.Text = "Batch Mode"

            grpBatchSplitDetails.Text = "Transactions Split"
            grpBatchCriteria.Text = .Hdr_SelectionCriteria
            grpBatchFilter.Text = .Hdr_FilterCriteria

            'Single Mode
            lblTradeDate.Text = .Col_TradeDate + " ( >= ):"
            lblEventType.Text = .Lbl_TransactionCode
            lblFundCode.Text = .Lbl_FundCode
            lblStockCode.Text = .Lbl_StockCode
            lblAccDate.Text = .Lbl_AccountingDate
            lblRevDate.Text = .Lbl_ReversalDate
            lblRemarks.Text = .Lbl_Remarks
            lblEditType.Text = .Lbl_Action
            lblNote.Text = "*  Split Mode: Press Insert key to add new line for additional splitting." + vbNewLine +
                            "                       Press Delete to Delete key selected row." + vbNewLine +
                            "    Edit Mode: To edit Counter Party and Contract Note Details."

            'Batch Mode
            lblBatchStartDate.Text = .Lbl_StartDate
            lblBatchEndDate.Text = .Lbl_EndDate
            lblBatchEventType.Text = .Lbl_TransactionCode
            lblBatchFundCode.Text = .Lbl_FundCode
            lblBatchStockCode.Text = .Lbl_StockCode
            lblBatchAccDate.Text = .Lbl_AccountingDate
            lblBatchRevDate.Text = .Lbl_ReversalDate
            lblBatchNote.Text = "*  Press Insert key to add new line for additional splitting." & vbNewLine &
                                "    Press Delete key to delete selected row."

            'buttons
            btnSearch.Text = .Btn_Search
            btnSave.Text = .Btn_Save
            btnClear.Text = .Btn_Clear
            btnBatchSearch.Text = .Btn_Search
            btnBatchSave.Text = .Btn_Save
            btnBatchClear.Text = .Btn_Clear

            'Single Mode 
            gccSelect.Caption = "Sel."
            gccEventID.Caption = .Col_EventTrxID
            gccFundCode.Caption = .Col_FundCode
            gccStockCode.Caption = .Col_StockCode
            gccStockName.Caption = .Col_StockName
            gccTradeDate.Caption = .Col_TradeDate
            gccAccDate.Caption = .Col_AccDate
            gccSettCurrency.Caption = .Col_SettleCurrency
            gccUFV.Caption = .Col_UnitFaceValue
            gccCPCode.Caption = .Col_CounterParty
            gccContractNote.Caption = .Str_ContractNote
            ' The caption itself documents the TranMethod codes: 0 is non-split and 1 is split.
            gccTranMethod.Caption = "0=Non-Split, 1=Split"
            gccSCGrossProceed.Caption = .Col_SCGrossProceed
            gccSCNetProceed.Caption = .Col_SCNetProceed
            gccSettFlag.Caption = .Col_Settled
            gccStatus.Caption = .Col_Status
            gccSCPCode.Caption = .Col_CounterPartyCode
            gccSUFV.Caption = .Col_UnitFaceValue
            gccSCostSC.Caption = .Col_CostSC
            gccSGrossProceed.Caption = .Col_GrossProceed
            gccSNetProceed.Caption = .Col_NetProceed
            gccSCDivTax.Caption = "Taxable Div."
            gccSCDivTE.Caption = "TE Div. / Gains"
            gccSCTaxAmt.Caption = "Tax"
            gccSCOthCharges.Caption = .Str_OtherCharges
            gccSCIncPur.Caption = .Str_IncomePurification
            gccExchgRate.Caption = .Col_ExchangeRate
            gccSContractNote.Caption = .Str_ContractNote

            'Batch Mode
            gccBEventID.Caption = .Col_EventTrxID
            gccBFundCode.Caption = .Col_FundCode
            gccBStockCode.Caption = .Col_StockCode
            gccBStockName.Caption = .Col_StockName
            gccBAccDate.Caption = .Col_AccDate
            gccBTradeDate.Caption = .Col_TradeDate
            gccBStatus.Caption = .Col_Status
            gccBCPCode.Caption = .Col_CounterPartyCode
            gccBContractNote.Caption = .Str_ContractNote

            gccBUFV.Caption = .Col_UnitFaceValue
            gccBCostSC.Caption = .Col_CostSC
            gccBGrossProceed.Caption = .Col_GrossProceed
            gccBNetProceed.Caption = .Col_NetProceed
            gccBSCDivTax.Caption = "Taxable Div."
            gccBSCDivTE.Caption = "TE Div. / Gains"
            gccBSCTaxAmt.Caption = "Tax"
            gccBSCOthCharges.Caption = .Str_OtherCharges
            gccBSCIncPur.Caption = .Str_IncomePurification
            gccBExchgRate.Caption = .Col_ExchangeRate

            'Radio Group Items
            rgEditType.Properties.Items(0).Description = "Split"
            rgEditType.Properties.Items(1).Description = .Str_Edit

            'Supertips
            dtpTranDate.SuperTip = GetSuperTips(.Stt_TradeDate, .Stc_TradeDate)
            cmbTrnCode.SuperTip = GetSuperTips(.Stt_TransactionCode, .Stc_TransactionCode)
            cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            cmbStockCode.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)
            mnRemarks.SuperTip = GetSuperTips(.Stt_Remarks, .Stc_Remarks)
            dtpAccDate.SuperTip = GetSuperTips(.Stt_AccountDate, .Stc_AccountDate)
            dtpRevDate.SuperTip = GetSuperTips(.Stt_ReversalDate, .Stc_ReversalDate)
            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
            btnSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            btnSearch.SuperTip = GetSuperTips(.Stt_Search, .Stc_Search)
            rgEditType.SuperTip = GetSuperTips("SPLIT/EDIT", "SPLIT: Split Corporate Entitlement Transactions" + vbNewLine +
                                                             "EDIT: Edit Counter Party Code or Contract Note Details")

            dtpBatchStartDate.SuperTip = GetSuperTips(.Stt_StartDate, .Stc_StartDate)
            dtpBatchEndDate.SuperTip = GetSuperTips(.Stt_EndDate, .Stc_EndDate)
            cmbBatchTrnCode.SuperTip = GetSuperTips(.Stt_TransactionCode, .Stc_TransactionCode)
            cmbBatchFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            cmbBatchStockCode.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)
            btnBatchClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
            btnBatchSave.SuperTip = GetSuperTips(.Stt_Save, .Stc_Save)
            btnBatchSearch.SuperTip = GetSuperTips(.Stt_Search, .Stc_Search)
            dtpBatchAccDate.SuperTip = GetSuperTips(.Stt_AccountDate, .Stc_AccountDate)
            dtpBatchRevDate.SuperTip = GetSuperTips(.Stt_ReversalDate, .Stc_ReversalDate)

        End With
    End Sub

    ''' <summary>
    ''' Sets the single-mode dates to dtBizDate, empties the combos, reloads the counterparty combo
    ''' with Nothing, selects Split, and finishes with LoadInit.
    ''' </summary>
    Private Sub Initialise()
        dtpTranDate.DateTime = dtBizDate
        dtpAccDate.DateTime = dtBizDate
        dtpRevDate.DateTime = dtBizDate
        cmbFundCode.SetMyValue("")
        cmbStockCode.SetMyValue("")
        cmbTrnCode.SetMyValue("")
        LoadCMB(cmbCPCode, Nothing)
        ' Split must be selected before LoadInit runs, because LoadInit enables the accounting and
        ' reversal dates only when index 0 is selected.
        rgEditType.SelectedIndex = 0
        LoadInit()
    End Sub

    ''' <summary>
    ''' Discards the previous selection: both grids, the remarks, the chosen event and the
    ''' validation marks. LoadData calls this before every single-mode search, so a new search never
    ''' shows splits from an older event.
    ''' </summary>
    Private Sub LoadInit()
        ' Accounting and reversal dates apply only when splitting; in Edit mode they are locked.
        If rgEditType.SelectedIndex = 0 Then
            dtpAccDate.Enabled = True
            dtpRevDate.Enabled = True
        Else
            dtpAccDate.Enabled = False
            dtpRevDate.Enabled = False
        End If

        gcOriTran.DataSource = Nothing
        gcSplitTran.DataSource = Nothing
        mnRemarks.Text = ""

        grpSelTran.Text = "Event ID:"
        sEventID = ""

        ' Clears any error marks that dvpCorpEvt left on these two controls.
        dvpCorpEvt.RemoveControlError(dtpTranDate)
        dvpCorpEvt.RemoveControlError(cmbTrnCode)

        bSelect = True

    End Sub

    ''' <summary>
    ''' Batch counterpart of Initialise; the batch tab has no edit-type choice, so there is nothing
    ''' to enable or disable.
    ''' </summary>
    Private Sub InitBatch()
        dtpBatchStartDate.DateTime = dtBizDate
        dtpBatchEndDate.DateTime = dtBizDate
        dtpBatchAccDate.DateTime = dtBizDate
        dtpBatchRevDate.DateTime = dtBizDate
        cmbBatchFundCode.SetMyValue("")
        cmbBatchStockCode.SetMyValue("")
        cmbBatchTrnCode.SetMyValue("")
        LoadCMB(cmbBCPCode, Nothing)
        LoadInitBatch()
    End Sub

    ''' <summary>
    ''' Empties the batch grid and clears the dvpBatchCorpEvt error marks on the start date, end
    ''' date and transaction code.
    ''' </summary>
    Private Sub LoadInitBatch()

        gcBSplitTran.DataSource = Nothing
        dvpBatchCorpEvt.RemoveControlError(dtpBatchStartDate)
        dvpBatchCorpEvt.RemoveControlError(dtpBatchEndDate)
        dvpBatchCorpEvt.RemoveControlError(cmbBatchTrnCode)

    End Sub

    ''' <summary>
    ''' Dispatches on the mode string; any value other than "SINGLE" or "BATCH" does nothing.
    ''' </summary>
    Private Sub LoadData(v_sType As String)
        If v_sType = "SINGLE" Then
            LoadInit()

            DTO = New v_BoAAAPositionTrnDataTable
            ' An empty fund or stock code is sent as "%%" to match all codes, while the trade date
            ' and transaction code are passed unchanged; for example, fund "" with stock "ABC"
            ' asks for stock ABC across every fund.
            DTO = RadarPortFolioService.GetCorpEvtSplitList(dtpTranDate.EditValue, cmbTrnCode.EditValue, IIf(cmbFundCode.EditValue = "", "%%", cmbFundCode.EditValue), IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue))
            ' Select backs the checkbox column; it is added on the client after the rows already
            ' exist.
            DTO.Columns.Add("Select", GetType(Boolean))
            DTO.Columns("Select").DefaultValue = False
            ' Computed column: if qTrnCode is 'SI' it shows CummFV, otherwise UnitFaceValue; for
            ' example, an SI row with CummFV 1.5 shows 1.5.
            DTO.Columns.Add("UFV", GetType(Double), "IIF(qTrnCode = 'SI',CummFV,UnitFaceValue)")
            DTO.Columns("UFV").DefaultValue = 0
            ' Rows loaded before the Select column was added hold DBNull there, because
            ' DefaultValue applies only to rows created later; this loop sets each of them to
            ' False.
            For iCnt As Integer = 0 To DTO.Rows.Count - 1
                DTO(iCnt).Item("Select") = False
            Next

            gcOriTran.DataSource = DTO
            gvOriTran.BestFitColumns()
        ElseIf v_sType = "BATCH" Then
            LoadBatchTrnSplitData()
        End If

    End Sub

    ''' <summary>
    ''' Loads every row of the selected event and divides it into original rows and split rows for
    ''' the lower grid.
    ''' </summary>
    Private Sub LoadSelTrnSplitData()

        gcSplitTran.DataSource = Nothing
        If sEventID <> "" Then
            Dim dt As New spGetCorpEvtSplitDataDataTable
            ' "01-JAN-3000" serves as an open upper date limit, and fund and stock are wildcards,
            ' so the event ID and the trade date do the filtering.
            dt = RadarPortFolioService.GetCorpEventAfterSplit(sEventID, dtpTranDate.EditValue, CType("01-JAN-3000", Date), "%%", "%%", cmbTrnCode.EditValue)
            DTS = New spGetCorpEvtSplitDataDataTable
            DTSO = New spGetCorpEvtSplitDataDataTable
            ' ImportRow copies each row into the target table; "_Ori" rows go to DTSO, and every
            ' other SplitType, including "_Balance", goes to DTS.
            For Each dr In dt.Rows
                If dr("SplitType") = "_Ori" Then
                    DTSO.ImportRow(dr)
                Else
                    DTS.ImportRow(dr)
                End If
            Next
            ' Added only when absent; the expression maps '_Balance' to 'Balance', '_Ori' to
            ' 'Edit', and any other SplitType to itself, so "New" shows as "New".
            If DTS.Columns.Contains("Status") = False Then
                DTS.Columns.Add("Status", GetType(String), "IIF(SplitType = '_Balance','Balance',IIF(SplitType = '_Ori','Edit',SplitType))")
                DTS.Columns("Status").DefaultValue = ""
            End If
            If DTSO.Columns.Contains("Status") = False Then
                DTSO.Columns.Add("Status", GetType(String), "IIF(SplitType = '_Balance','Balance',IIF(SplitType = '_Ori','Edit',SplitType))")
                DTSO.Columns("Status").DefaultValue = ""
            End If

            ' Split mode shows the split rows and Edit mode shows the original rows. The remarks
            ' come from row 0, so the bound table needs at least one row.
            If Me.rgEditType.SelectedIndex = 0 Then
                gcSplitTran.DataSource = DTS
                Me.mnRemarks.Text = DTS(0).Remarks
            Else
                gcSplitTran.DataSource = DTSO
                Me.mnRemarks.Text = DTSO(0).Remarks
            End If
            gvSplitTran.BestFitColumns()

            grpSelTran.Text = "Event ID: " + sEventID
        End If

    End Sub

    ''' <summary>
    ''' Batch search over every event ("%%") between the start and end dates, with empty fund or
    ''' stock codes widened to "%%" as in single mode.
    ''' </summary>
    Private Sub LoadBatchTrnSplitData()

        gcBSplitTran.DataSource = Nothing

        Dim dt As New spGetCorpEvtSplitDataDataTable
        dt = RadarPortFolioService.GetCorpEventAfterSplit("%%", dtpBatchStartDate.EditValue, dtpBatchEndDate.EditValue, IIf(cmbBatchFundCode.EditValue = "", "%%", cmbBatchFundCode.EditValue), IIf(cmbBatchStockCode.EditValue = "", "%%", cmbBatchStockCode.EditValue), cmbBatchTrnCode.EditValue)
        DTSB = New spGetCorpEvtSplitDataDataTable
        DTSOB = New spGetCorpEvtSplitDataDataTable
        ' Same partition as single mode: "_Ori" rows go to DTSOB, which this method does not bind,
        ' and all other rows go to DTSB.
        For Each dr In dt.Rows
            If dr("SplitType") = "_Ori" Then
                DTSOB.ImportRow(dr)
            Else
                DTSB.ImportRow(dr)
            End If
        Next
        ' Select is added after the rows are imported, and its default is set after the column is
        ' added.
        If DTSB.Columns.Contains("Select") = False Then
            DTSB.Columns.Add("Select", GetType(Boolean))
            DTSB.Columns("Select").DefaultValue = False
        End If
        If DTSB.Columns.Contains("Status") = False Then
            DTSB.Columns.Add("Status", GetType(String), "IIF(SplitType = '_Balance','Balance',IIF(SplitType = '_Ori','Edit',SplitType))")
            DTSB.Columns("Status").DefaultValue = ""
        End If
        gcBSplitTran.DataSource = DTSB
        gvBSplitTran.BestFitColumns()
        ' Expands any grouping set on the batch view, so every row can be seen right after a
        ' search.
        gvBSplitTran.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Adds to v_DT a "New" row that copies the event, fund, stock, dates, counterparty, exchange
    ''' rate and remarks from v_DR, with every amount and cost set to zero for the user to fill in.
    ''' </summary>
    Private Sub AddNewDataRow(v_DT As spGetCorpEvtSplitDataDataTable, v_DR As spGetCorpEvtSplitDataRow)
        Dim dr As spGetCorpEvtSplitDataRow = v_DT.NewspGetCorpEvtSplitDataRow
        dr.SplitType = "New"
        dr("Status") = "New"
        dr.EventID = v_DR.EventID
        dr.qFundCode = v_DR.qFundCode
        dr.qStockCode = v_DR.qStockCode
        dr.StockName = v_DR.StockName
        dr.AccDate = v_DR.AccDate
        dr.TradeDate = v_DR.TradeDate
        dr.PayDate = v_DR.PayDate
        dr.qCPCode = v_DR.qCPCode
        dr.UFV = 0.0
        dr.SCGrossProceed = 0.0
        dr.SCNetProceed = 0.0
        dr.SCTaxDiv = 0.0
        dr.SCTEDiv = 0.0
        dr.SCTaxAmt = 0.0
        dr.SCOthCharges = 0.0
        dr.SCIncPur = 0.0
        ' The exchange rate is copied rather than zeroed, so the new portion is converted at the
        ' same rate as its source row.
        dr.ExchgRateSF = v_DR.ExchgRateSF
        dr.FCTaxDiv = 0.0
        dr.FCTEDiv = 0.0
        dr.FCTaxAmt = 0.0
        dr.FCOthCharges = 0.0
        dr.FCIncPur = 0.0
        dr.Remarks = v_DR.Remarks
        dr.CostSC = 0.0
        dr.CostFC = 0.0
        v_DT.Rows.Add(dr)
        ' AcceptChanges commits every pending change in v_DT, not only this row, so afterwards the
        ' new row and any earlier edits are marked Unchanged and no longer show up as changes.
        v_DT.AcceptChanges()
    End Sub

End Class
