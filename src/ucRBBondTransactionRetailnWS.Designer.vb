Partial Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRBBondTransactionRetailnWS))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gcBondPurchaseView = New DevExpress.XtraGrid.Views.Grid.GridView()
        gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        gccInvType = New DevExpress.XtraGrid.Columns.GridColumn()
        cmbInvType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        gccHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        gccAllocatedUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        CalcBuyUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gccPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        CalcPricetoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gccYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        RCalcEditYieldtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gccSCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        gccAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        gccOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        gccAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        gccColWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        gccNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        gccLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        gccLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gcBondPurchase = New DevExpress.XtraGrid.GridControl()
        gcBondSellView = New DevExpress.XtraGrid.Views.Grid.GridView()
        gcSellFund = New DevExpress.XtraGrid.Columns.GridColumn()
        gccSellInvtType = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellAlloUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        CalcSellUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gcSellPurchaseYield = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        CalcSellPtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gcSellYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        CalcEditSellCYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        gcSellWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellAdj = New DevExpress.XtraGrid.Columns.GridColumn()
        gcSellNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        gccSellVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        gccSellLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        gccSellLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        gccSellExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CalcEditUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CalcEditCYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        CalcEditPtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        cboInvType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        cboSellInvType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        cboEditInvType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        gcBondEditView = New DevExpress.XtraGrid.Views.Grid.GridView()
        gcEditFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditTranMode = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditInvType = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditUnitFV = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditMV = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        gccEditAdj = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        gccEditVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        gccEditLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        gcEditExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        LblSystemDate = New DevExpress.XtraEditors.LabelControl()
        dtSysDate = New DevExpress.XtraEditors.DateEdit()
        LblStockCode = New DevExpress.XtraEditors.LabelControl()
        LblCleanPrice = New DevExpress.XtraEditors.LabelControl()
        CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        LblFinalYield = New DevExpress.XtraEditors.LabelControl()
        CalcBuyYield = New DevExpress.XtraEditors.CalcEdit()
        LblCoupon = New DevExpress.XtraEditors.LabelControl()
        LblCounterParty = New DevExpress.XtraEditors.LabelControl()
        LblValueDate = New DevExpress.XtraEditors.LabelControl()
        dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        LblDealDate = New DevExpress.XtraEditors.LabelControl()
        dtpDealDate = New DevExpress.XtraEditors.DateEdit()
        LblLCD = New DevExpress.XtraEditors.LabelControl()
        dtpLCD = New DevExpress.XtraEditors.DateEdit()
        LblNCD = New DevExpress.XtraEditors.LabelControl()
        dtpNCD = New DevExpress.XtraEditors.DateEdit()
        LblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        dtpMaturityDt = New DevExpress.XtraEditors.DateEdit()
        LblTranMethod = New DevExpress.XtraEditors.LabelControl()
        txtTranMethod = New DevExpress.XtraEditors.TextEdit()
        LblCapitalValue = New DevExpress.XtraEditors.LabelControl()
        txtCapitalValue = New DevExpress.XtraEditors.TextEdit()
        LblAccrInterest = New DevExpress.XtraEditors.LabelControl()
        cmbBndStock = New FendarenControls.FendarenLookUpEdit()
        cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        LblTranType = New DevExpress.XtraEditors.LabelControl()
        CmbBndTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        LblTtlFaceValue = New DevExpress.XtraEditors.LabelControl()
        calcTtlFaceValue = New DevExpress.XtraEditors.CalcEdit()
        XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        GcBondDetails = New DevExpress.XtraEditors.GroupControl()
        txtWSCapitalValue = New DevExpress.XtraEditors.TextEdit()
        TextWSProfit = New DevExpress.XtraEditors.TextEdit()
        LabelWSProfit = New DevExpress.XtraEditors.LabelControl()
        LblMarginYield = New DevExpress.XtraEditors.LabelControl()
        calcMarginYield = New DevExpress.XtraEditors.CalcEdit()
        CalcMargin = New DevExpress.XtraEditors.CalcEdit()
        LblMargin = New DevExpress.XtraEditors.LabelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        TxtTotalFaceValue = New DevExpress.XtraEditors.TextEdit()
        TextProceed = New DevExpress.XtraEditors.TextEdit()
        LabelProceed = New DevExpress.XtraEditors.LabelControl()
        TxtBNDType = New DevExpress.XtraEditors.TextEdit()
        LblBNDType = New DevExpress.XtraEditors.LabelControl()
        TxtSpread = New DevExpress.XtraEditors.TextEdit()
        CalcCoupon = New DevExpress.XtraEditors.CalcEdit()
        LblSpread = New DevExpress.XtraEditors.LabelControl()
        TxtDealerName = New DevExpress.XtraEditors.TextEdit()
        LblDealerName = New DevExpress.XtraEditors.LabelControl()
        chkCrossTrade = New DevExpress.XtraEditors.CheckEdit()
        dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        picBuySell = New PictureBox()
        txtSettCurr = New DevExpress.XtraEditors.TextEdit()
        LblSettCurrency = New DevExpress.XtraEditors.LabelControl()
        cmbLongTerm = New DevExpress.XtraEditors.ComboBoxEdit()
        LblLongTerm = New DevExpress.XtraEditors.LabelControl()
        txtFrequency = New DevExpress.XtraEditors.TextEdit()
        LblFrequency = New DevExpress.XtraEditors.LabelControl()
        grpCalculation = New DevExpress.XtraEditors.GroupControl()
        calcPriceCalc = New DevExpress.XtraEditors.CalcEdit()
        calcYieldcalc = New DevExpress.XtraEditors.CalcEdit()
        LblYield = New DevExpress.XtraEditors.LabelControl()
        LblPrice = New DevExpress.XtraEditors.LabelControl()
        calcAccInt = New DevExpress.XtraEditors.CalcEdit()
        txtExcelBasis = New DevExpress.XtraEditors.TextEdit()
        LblExcelBasis = New DevExpress.XtraEditors.LabelControl()
        btnBondSave = New DevExpress.XtraEditors.SimpleButton()
        GcBondTransaction = New DevExpress.XtraEditors.GroupControl()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        PicRefresh = New DevExpress.XtraEditors.PictureEdit()
        BtnIncreaseLimit = New DevExpress.XtraEditors.SimpleButton()
        BtnProRateFill = New DevExpress.XtraEditors.SimpleButton()
        btnReset = New DevExpress.XtraEditors.SimpleButton()
        btnBndOrder = New DevExpress.XtraEditors.SimpleButton()
        btnPrint = New DevExpress.XtraEditors.SimpleButton()
        btnBreachLimit = New DevExpress.XtraEditors.SimpleButton()
        btnUploadedTrn = New DevExpress.XtraEditors.SimpleButton()
        btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        lbltext = New DevExpress.XtraEditors.LabelControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        MmEditRemark = New DevExpress.XtraEditors.MemoEdit()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        LabelControlRemark = New DevExpress.XtraEditors.LabelControl()
        PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(components)
        LinkPrintApproval = New DevExpress.XtraPrinting.PrintableComponentLink(components)
        dvpBond = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        gccAutoIncWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        cmbAutoIncWithdrawal = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        gcEditAutoIncWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(gcBondPurchaseView, ComponentModel.ISupportInitialize).BeginInit()
        CType(gccCmbFundCode, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbInvType, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcBuyUnit, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcPricetoClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(RCalcEditYieldtoClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit2, ComponentModel.ISupportInitialize).BeginInit()
        CType(gcBondPurchase, ComponentModel.ISupportInitialize).BeginInit()
        CType(gcBondSellView, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcSellUnit, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcSellPtoClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcEditSellCYield, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCalcEdit4, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcEditUnit, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemCheckEdit1, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcEditCYield, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcEditPtoClient, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboInvType, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboSellInvType, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboEditInvType, ComponentModel.ISupportInitialize).BeginInit()
        CType(gcBondEditView, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtSysDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtSysDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcPrice.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcBuyYield.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpValueDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpValueDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpDealDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpDealDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpLCD.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpLCD.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpNCD.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpNCD.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpMaturityDt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpMaturityDt.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTranMethod.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCapitalValue.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbBndStock.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbCounterParty.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CmbBndTranMode.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcTtlFaceValue.Properties, ComponentModel.ISupportInitialize).BeginInit()
        XtraScrollableControl1.SuspendLayout()
        CType(GcBondDetails, ComponentModel.ISupportInitialize).BeginInit()
        GcBondDetails.SuspendLayout()
        CType(txtWSCapitalValue.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TextWSProfit.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcMarginYield.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcMargin.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtTotalFaceValue.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TextProceed.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtBNDType.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtSpread.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcCoupon.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(TxtDealerName.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkCrossTrade.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpAccDate.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtpAccDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(picBuySell, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtSettCurr.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbLongTerm.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtFrequency.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpCalculation, ComponentModel.ISupportInitialize).BeginInit()
        grpCalculation.SuspendLayout()
        CType(calcPriceCalc.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcYieldcalc.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(calcAccInt.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtExcelBasis.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(GcBondTransaction, ComponentModel.ISupportInitialize).BeginInit()
        GcBondTransaction.SuspendLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(PicRefresh.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(PanelControl3, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl3.SuspendLayout()
        CType(MmEditRemark.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl4, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(PrintingSystem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(dvpBond, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemComboBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbAutoIncWithdrawal, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' RepositoryItemCalcEdit1
        RepositoryItemCalcEdit1.AutoHeight = False
        RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        ' gcBondPurchaseView
        gcBondPurchaseView.Appearance.TopNewRow.BackColor = Color.Silver
        gcBondPurchaseView.Appearance.TopNewRow.Options.UseBackColor = True
        gcBondPurchaseView.AppearancePrint.FooterPanel.BackColor = Color.White
        gcBondPurchaseView.AppearancePrint.FooterPanel.Font = New Font("Tahoma", 9F, FontStyle.Bold)
        gcBondPurchaseView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        gcBondPurchaseView.AppearancePrint.FooterPanel.Options.UseFont = True
        gcBondPurchaseView.AppearancePrint.HeaderPanel.BackColor = Color.White
        gcBondPurchaseView.AppearancePrint.HeaderPanel.Font = New Font("Tahoma", 9F, FontStyle.Bold)
        gcBondPurchaseView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        gcBondPurchaseView.AppearancePrint.HeaderPanel.Options.UseFont = True
        gcBondPurchaseView.AppearancePrint.Preview.BackColor = Color.White
        gcBondPurchaseView.AppearancePrint.Preview.Font = New Font("Tahoma", 9F)
        gcBondPurchaseView.AppearancePrint.Preview.Options.UseBackColor = True
        gcBondPurchaseView.AppearancePrint.Preview.Options.UseFont = True
        gcBondPurchaseView.AppearancePrint.Row.BackColor = Color.White
        gcBondPurchaseView.AppearancePrint.Row.BackColor2 = Color.White
        gcBondPurchaseView.AppearancePrint.Row.Font = New Font("Tahoma", 9F)
        gcBondPurchaseView.AppearancePrint.Row.Options.UseBackColor = True
        gcBondPurchaseView.AppearancePrint.Row.Options.UseFont = True
        gcBondPurchaseView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        gcBondPurchaseView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gccFundCode, gccInvType, gccHolding, gccAllocatedUnit, gccPricetoClient, gccYieldtoClient, gccSCProceed, gccMarketValue, gccAccInt, gccOtherFees, gccAdjustment, gccColWSProfit, gccNAV, gccVeto, gccLimit, gccLimitChk, gccExchgRate, gccAutoIncWithdrawal})
        gcBondPurchaseView.DetailHeight = 511
        gcBondPurchaseView.GridControl = gcBondPurchase
        gcBondPurchaseView.IndicatorWidth = 45
        gcBondPurchaseView.Name = "gcBondPurchaseView"
        gcBondPurchaseView.NewItemRowText = "Press insert button to insert new row"
        gcBondPurchaseView.OptionsCustomization.AllowGroup = False
        gcBondPurchaseView.OptionsPrint.ExpandAllDetails = True
        gcBondPurchaseView.OptionsSelection.EnableAppearanceFocusedRow = False
        gcBondPurchaseView.OptionsView.ColumnAutoWidth = False
        gcBondPurchaseView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        gcBondPurchaseView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        gcBondPurchaseView.OptionsView.ShowFooter = True
        gcBondPurchaseView.OptionsView.ShowGroupPanel = False
        ' gccFundCode
        gccFundCode.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccFundCode.AppearanceCell.ForeColor = Color.Black
        gccFundCode.AppearanceCell.Options.UseBackColor = True
        gccFundCode.AppearanceCell.Options.UseForeColor = True
        gccFundCode.Caption = "gccFundCode"
        gccFundCode.ColumnEdit = gccCmbFundCode
        gccFundCode.FieldName = "qFundCode"
        gccFundCode.MinWidth = 30
        gccFundCode.Name = "gccFundCode"
        gccFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        gccFundCode.Tag = ""
        gccFundCode.ToolTip = "Choose a Fund Code from the drop down list"
        gccFundCode.Visible = True
        gccFundCode.VisibleIndex = 0
        gccFundCode.Width = 145
        ' gccCmbFundCode
        gccCmbFundCode.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.False
        gccCmbFundCode.AutoHeight = False
        gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        gccCmbFundCode.DisplayMember = "FundName"
        gccCmbFundCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        gccCmbFundCode.Name = "gccCmbFundCode"
        gccCmbFundCode.NullText = ""
        gccCmbFundCode.PopupFormMinSize = New Size(345, 117)
        gccCmbFundCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        gccCmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        gccCmbFundCode.ValueMember = "qFundCode"
        ' gccInvType
        gccInvType.AppearanceCell.ForeColor = Color.Black
        gccInvType.AppearanceCell.Options.UseForeColor = True
        gccInvType.Caption = "gccInvType"
        gccInvType.ColumnEdit = cmbInvType
        gccInvType.FieldName = "qInvType"
        gccInvType.MinWidth = 30
        gccInvType.Name = "gccInvType"
        gccInvType.Visible = True
        gccInvType.VisibleIndex = 1
        gccInvType.Width = 112
        ' cmbInvType
        cmbInvType.AutoHeight = False
        cmbInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbInvType.Name = "cmbInvType"
        ' gccHolding
        gccHolding.Caption = "gccHolding"
        gccHolding.DisplayFormat.FormatString = "{0:n}"
        gccHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccHolding.FieldName = "UnitFaceValue"
        gccHolding.MinWidth = 30
        gccHolding.Name = "gccHolding"
        gccHolding.OptionsColumn.AllowEdit = False
        gccHolding.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccHolding.Visible = True
        gccHolding.VisibleIndex = 2
        gccHolding.Width = 94
        ' gccAllocatedUnit
        gccAllocatedUnit.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccAllocatedUnit.AppearanceCell.ForeColor = Color.Black
        gccAllocatedUnit.AppearanceCell.Options.UseBackColor = True
        gccAllocatedUnit.AppearanceCell.Options.UseForeColor = True
        gccAllocatedUnit.Caption = "gccAllocatedUnit"
        gccAllocatedUnit.ColumnEdit = CalcBuyUnit
        gccAllocatedUnit.DisplayFormat.FormatString = "{0:n}"
        gccAllocatedUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccAllocatedUnit.FieldName = "AllocateUnit"
        gccAllocatedUnit.MinWidth = 30
        gccAllocatedUnit.Name = "gccAllocatedUnit"
        gccAllocatedUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccAllocatedUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n} ", "1")})
        gccAllocatedUnit.ToolTip = "Key in the Unit for this transaction"
        gccAllocatedUnit.Visible = True
        gccAllocatedUnit.VisibleIndex = 3
        gccAllocatedUnit.Width = 147
        ' CalcBuyUnit
        CalcBuyUnit.AutoHeight = False
        CalcBuyUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcBuyUnit.Name = "CalcBuyUnit"
        ' gccPricetoClient
        gccPricetoClient.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccPricetoClient.AppearanceCell.ForeColor = Color.Black
        gccPricetoClient.AppearanceCell.Options.UseBackColor = True
        gccPricetoClient.AppearanceCell.Options.UseForeColor = True
        gccPricetoClient.Caption = "gccPricetoClient"
        gccPricetoClient.ColumnEdit = CalcPricetoClient
        gccPricetoClient.FieldName = "PricetoClient"
        gccPricetoClient.MinWidth = 30
        gccPricetoClient.Name = "gccPricetoClient"
        gccPricetoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccPricetoClient.Visible = True
        gccPricetoClient.VisibleIndex = 4
        gccPricetoClient.Width = 153
        ' CalcPricetoClient
        CalcPricetoClient.AutoHeight = False
        CalcPricetoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcPricetoClient.Mask.EditMask = "f8"
        CalcPricetoClient.Name = "CalcPricetoClient"
        ' gccYieldtoClient
        gccYieldtoClient.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccYieldtoClient.AppearanceCell.ForeColor = Color.Black
        gccYieldtoClient.AppearanceCell.Options.UseBackColor = True
        gccYieldtoClient.AppearanceCell.Options.UseForeColor = True
        gccYieldtoClient.Caption = "gccYieldtoClient"
        gccYieldtoClient.ColumnEdit = RCalcEditYieldtoClient
        gccYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        gccYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccYieldtoClient.FieldName = "YieldtoClient"
        gccYieldtoClient.MinWidth = 30
        gccYieldtoClient.Name = "gccYieldtoClient"
        gccYieldtoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccYieldtoClient.Visible = True
        gccYieldtoClient.VisibleIndex = 5
        gccYieldtoClient.Width = 139
        ' RCalcEditYieldtoClient
        RCalcEditYieldtoClient.AutoHeight = False
        RCalcEditYieldtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RCalcEditYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        RCalcEditYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        RCalcEditYieldtoClient.Mask.EditMask = "p6"
        RCalcEditYieldtoClient.MaxLength = 8
        RCalcEditYieldtoClient.Name = "RCalcEditYieldtoClient"
        RCalcEditYieldtoClient.NullText = "0"
        ' gccSCProceed
        gccSCProceed.Caption = "gccSCProceed"
        gccSCProceed.DisplayFormat.FormatString = "{0:n}"
        gccSCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccSCProceed.FieldName = "Proceed"
        gccSCProceed.MinWidth = 30
        gccSCProceed.Name = "gccSCProceed"
        gccSCProceed.OptionsColumn.AllowEdit = False
        gccSCProceed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccSCProceed.OptionsColumn.ReadOnly = True
        gccSCProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", " {0:n}")})
        gccSCProceed.Visible = True
        gccSCProceed.VisibleIndex = 7
        gccSCProceed.Width = 109
        ' gccMarketValue
        gccMarketValue.Caption = "gccMarketValue"
        gccMarketValue.DisplayFormat.FormatString = "{0:n}"
        gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccMarketValue.FieldName = "MarketValue"
        gccMarketValue.MinWidth = 30
        gccMarketValue.Name = "gccMarketValue"
        gccMarketValue.OptionsColumn.AllowEdit = False
        gccMarketValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccMarketValue.OptionsColumn.ReadOnly = True
        gccMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        gccMarketValue.Visible = True
        gccMarketValue.VisibleIndex = 8
        gccMarketValue.Width = 129
        ' gccAccInt
        gccAccInt.Caption = "gccAccInt"
        gccAccInt.DisplayFormat.FormatString = "{0:n}"
        gccAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccAccInt.FieldName = "AccruedInt"
        gccAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        gccAccInt.MinWidth = 30
        gccAccInt.Name = "gccAccInt"
        gccAccInt.OptionsColumn.AllowEdit = False
        gccAccInt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccAccInt.OptionsColumn.ReadOnly = True
        gccAccInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", " {0:n}")})
        gccAccInt.Visible = True
        gccAccInt.VisibleIndex = 9
        gccAccInt.Width = 141
        ' gccOtherFees
        gccOtherFees.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccOtherFees.AppearanceCell.ForeColor = Color.Black
        gccOtherFees.AppearanceCell.Options.UseBackColor = True
        gccOtherFees.AppearanceCell.Options.UseForeColor = True
        gccOtherFees.Caption = "gccOtherFees"
        gccOtherFees.DisplayFormat.FormatString = "{0:n}"
        gccOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccOtherFees.FieldName = "OtherFees"
        gccOtherFees.MinWidth = 30
        gccOtherFees.Name = "gccOtherFees"
        gccOtherFees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccOtherFees.Visible = True
        gccOtherFees.VisibleIndex = 10
        gccOtherFees.Width = 112
        ' gccAdjustment
        gccAdjustment.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccAdjustment.AppearanceCell.ForeColor = Color.Black
        gccAdjustment.AppearanceCell.Options.UseBackColor = True
        gccAdjustment.AppearanceCell.Options.UseForeColor = True
        gccAdjustment.Caption = "gccAdjustment"
        gccAdjustment.DisplayFormat.FormatString = "{0:n}"
        gccAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccAdjustment.FieldName = "Adjustment"
        gccAdjustment.MinWidth = 30
        gccAdjustment.Name = "gccAdjustment"
        gccAdjustment.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccAdjustment.ToolTip = "Key in an amount to adjust this transaction"
        gccAdjustment.Visible = True
        gccAdjustment.VisibleIndex = 11
        gccAdjustment.Width = 109
        ' gccColWSProfit
        gccColWSProfit.Caption = "gccColWSProfit"
        gccColWSProfit.DisplayFormat.FormatString = "{0:n}"
        gccColWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccColWSProfit.FieldName = "WSProfit"
        gccColWSProfit.MinWidth = 30
        gccColWSProfit.Name = "gccColWSProfit"
        gccColWSProfit.OptionsColumn.AllowEdit = False
        gccColWSProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccColWSProfit.Visible = True
        gccColWSProfit.VisibleIndex = 6
        gccColWSProfit.Width = 112
        ' gccNAV
        gccNAV.Caption = "gccNAV"
        gccNAV.DisplayFormat.FormatString = "{0:n}"
        gccNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccNAV.FieldName = "NAV"
        gccNAV.MinWidth = 30
        gccNAV.Name = "gccNAV"
        gccNAV.OptionsColumn.AllowEdit = False
        gccNAV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gccNAV.Visible = True
        gccNAV.VisibleIndex = 12
        gccNAV.Width = 108
        ' gccVeto
        gccVeto.Caption = "gccVeto"
        gccVeto.FieldName = "Veto"
        gccVeto.MinWidth = 30
        gccVeto.Name = "gccVeto"
        gccVeto.OptionsColumn.AllowEdit = False
        gccVeto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccVeto.Visible = True
        gccVeto.VisibleIndex = 13
        gccVeto.Width = 91
        ' gccLimit
        gccLimit.Caption = "gccLimit"
        gccLimit.DisplayFormat.FormatString = "{0:n}"
        gccLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccLimit.FieldName = "MaxLimitAdj"
        gccLimit.ImageOptions.Image = CType(resources.GetObject("gccLimit.ImageOptions.Image"), Image)
        gccLimit.MinWidth = 30
        gccLimit.Name = "gccLimit"
        gccLimit.OptionsColumn.AllowEdit = False
        gccLimit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccLimit.ToolTip = "Please double cliick to show breach details"
        gccLimit.Visible = True
        gccLimit.VisibleIndex = 14
        gccLimit.Width = 120
        ' gccLimitChk
        gccLimitChk.Caption = "Uploaded Flag"
        gccLimitChk.FieldName = "UpFlag"
        gccLimitChk.MinWidth = 30
        gccLimitChk.Name = "gccLimitChk"
        gccLimitChk.OptionsColumn.AllowEdit = False
        gccLimitChk.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccLimitChk.Width = 112
        ' gccExchgRate
        gccExchgRate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccExchgRate.AppearanceCell.ForeColor = Color.Black
        gccExchgRate.AppearanceCell.Options.UseBackColor = True
        gccExchgRate.AppearanceCell.Options.UseForeColor = True
        gccExchgRate.Caption = "gccExchgRate"
        gccExchgRate.ColumnEdit = RepositoryItemCalcEdit2
        gccExchgRate.FieldName = "ExchangeRate"
        gccExchgRate.MinWidth = 30
        gccExchgRate.Name = "gccExchgRate"
        gccExchgRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccExchgRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gccExchgRate.Visible = True
        gccExchgRate.VisibleIndex = 15
        gccExchgRate.Width = 150
        ' RepositoryItemCalcEdit2
        RepositoryItemCalcEdit2.AutoHeight = False
        RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        ' gcBondPurchase
        gcBondPurchase.Cursor = Cursors.Default
        gcBondPurchase.Dock = DockStyle.Fill
        gcBondPurchase.EmbeddedNavigator.Margin = New Padding(4, 5, 4, 5)
        gcBondPurchase.Location = New Point(2, 69)
        gcBondPurchase.MainView = gcBondSellView
        gcBondPurchase.Margin = New Padding(4, 5, 4, 5)
        gcBondPurchase.Name = "gcBondPurchase"
        gcBondPurchase.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {gccCmbFundCode, RepositoryItemCalcEdit2, RepositoryItemCalcEdit3, RepositoryItemCalcEdit4, CalcBuyUnit, CalcSellUnit, CalcEditUnit, RCalcEditYieldtoClient, CalcEditSellCYield, RepositoryItemCheckEdit1, CalcEditCYield, CalcPricetoClient, CalcEditPtoClient, CalcSellPtoClient, cboInvType, cboSellInvType, cboEditInvType, cmbInvType, RepositoryItemComboBox1, cmbAutoIncWithdrawal})
        gcBondPurchase.Size = New Size(1288, 1037)
        gcBondPurchase.TabIndex = 17
        gcBondPurchase.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gcBondSellView, gcBondEditView, gcBondPurchaseView})
        ' gcBondSellView
        gcBondSellView.Appearance.TopNewRow.BackColor = Color.Silver
        gcBondSellView.Appearance.TopNewRow.Options.UseBackColor = True
        gcBondSellView.AppearancePrint.FooterPanel.BackColor = Color.White
        gcBondSellView.AppearancePrint.FooterPanel.Font = New Font("Tahoma", 9F, FontStyle.Bold)
        gcBondSellView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        gcBondSellView.AppearancePrint.FooterPanel.Options.UseFont = True
        gcBondSellView.AppearancePrint.GroupRow.BackColor = Color.White
        gcBondSellView.AppearancePrint.GroupRow.Options.UseBackColor = True
        gcBondSellView.AppearancePrint.HeaderPanel.BackColor = Color.White
        gcBondSellView.AppearancePrint.HeaderPanel.Font = New Font("Tahoma", 9F, FontStyle.Bold)
        gcBondSellView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        gcBondSellView.AppearancePrint.HeaderPanel.Options.UseFont = True
        gcBondSellView.AppearancePrint.Preview.BackColor = Color.White
        gcBondSellView.AppearancePrint.Preview.Font = New Font("Tahoma", 9F)
        gcBondSellView.AppearancePrint.Preview.Options.UseBackColor = True
        gcBondSellView.AppearancePrint.Preview.Options.UseFont = True
        gcBondSellView.AppearancePrint.Row.BackColor = Color.White
        gcBondSellView.AppearancePrint.Row.Font = New Font("Tahoma", 9F)
        gcBondSellView.AppearancePrint.Row.Options.UseBackColor = True
        gcBondSellView.AppearancePrint.Row.Options.UseFont = True
        gcBondSellView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gcBondSellView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gcSellFund, gccSellInvtType, gcSellUnit, gcSellAlloUnit, gcSellPurchaseYield, gcSellPricetoClient, gcSellYieldtoClient, gcSellWSProfit, gcSellProceed, gcSellMarketValue, gcSellAccInt, gcSellOtherFees, gcSellAdj, gcSellNAV, gccSellVeto, gccSellLimit, gccSellLimitChk, gccSellExchgRate})
        gcBondSellView.DetailHeight = 511
        gcBondSellView.GridControl = gcBondPurchase
        gcBondSellView.IndicatorWidth = 45
        gcBondSellView.Name = "gcBondSellView"
        gcBondSellView.OptionsCustomization.AllowGroup = False
        gcBondSellView.OptionsPrint.ExpandAllDetails = True
        gcBondSellView.OptionsPrint.PrintPreview = True
        gcBondSellView.OptionsSelection.EnableAppearanceFocusedRow = False
        gcBondSellView.OptionsView.ColumnAutoWidth = False
        gcBondSellView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        gcBondSellView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        gcBondSellView.OptionsView.ShowFooter = True
        gcBondSellView.OptionsView.ShowGroupPanel = False
        ' gcSellFund
        gcSellFund.Caption = "Fund Code"
        gcSellFund.FieldName = "qFundCode"
        gcSellFund.MinWidth = 30
        gcSellFund.Name = "gcSellFund"
        gcSellFund.OptionsColumn.AllowEdit = False
        gcSellFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellFund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        gcSellFund.Visible = True
        gcSellFund.VisibleIndex = 0
        gcSellFund.Width = 112
        ' gccSellInvtType
        gccSellInvtType.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccSellInvtType.AppearanceCell.ForeColor = Color.Black
        gccSellInvtType.AppearanceCell.Options.UseBackColor = True
        gccSellInvtType.AppearanceCell.Options.UseForeColor = True
        gccSellInvtType.Caption = "GridColumn1"
        gccSellInvtType.ColumnEdit = cmbInvType
        gccSellInvtType.FieldName = "qInvType"
        gccSellInvtType.MinWidth = 30
        gccSellInvtType.Name = "gccSellInvtType"
        gccSellInvtType.OptionsColumn.AllowEdit = False
        gccSellInvtType.Visible = True
        gccSellInvtType.VisibleIndex = 1
        gccSellInvtType.Width = 112
        ' gcSellUnit
        gcSellUnit.Caption = "Holding"
        gcSellUnit.DisplayFormat.FormatString = "{0:n}"
        gcSellUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellUnit.FieldName = "TTLUnit"
        gcSellUnit.MinWidth = 30
        gcSellUnit.Name = "gcSellUnit"
        gcSellUnit.OptionsColumn.AllowEdit = False
        gcSellUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "UnitFaceValue", "")})
        gcSellUnit.Visible = True
        gcSellUnit.VisibleIndex = 2
        gcSellUnit.Width = 112
        ' gcSellAlloUnit
        gcSellAlloUnit.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcSellAlloUnit.AppearanceCell.ForeColor = Color.Black
        gcSellAlloUnit.AppearanceCell.Options.UseBackColor = True
        gcSellAlloUnit.AppearanceCell.Options.UseForeColor = True
        gcSellAlloUnit.Caption = "Allocate Unit"
        gcSellAlloUnit.ColumnEdit = CalcSellUnit
        gcSellAlloUnit.DisplayFormat.FormatString = "{0:n}"
        gcSellAlloUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellAlloUnit.FieldName = "AllocateUnit"
        gcSellAlloUnit.MinWidth = 30
        gcSellAlloUnit.Name = "gcSellAlloUnit"
        gcSellAlloUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellAlloUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n}")})
        gcSellAlloUnit.ToolTip = "Key in the Unit for this transaction"
        gcSellAlloUnit.Visible = True
        gcSellAlloUnit.VisibleIndex = 3
        gcSellAlloUnit.Width = 121
        ' CalcSellUnit
        CalcSellUnit.AutoHeight = False
        CalcSellUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcSellUnit.Name = "CalcSellUnit"
        ' gcSellPurchaseYield
        gcSellPurchaseYield.Caption = "gcSellPurchaseYield"
        gcSellPurchaseYield.DisplayFormat.FormatString = "{0:P6}"
        gcSellPurchaseYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellPurchaseYield.FieldName = "PurchaseYTM"
        gcSellPurchaseYield.MinWidth = 30
        gcSellPurchaseYield.Name = "gcSellPurchaseYield"
        gcSellPurchaseYield.OptionsColumn.AllowEdit = False
        gcSellPurchaseYield.Visible = True
        gcSellPurchaseYield.VisibleIndex = 4
        gcSellPurchaseYield.Width = 112
        ' gcSellPricetoClient
        gcSellPricetoClient.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcSellPricetoClient.AppearanceCell.ForeColor = Color.Black
        gcSellPricetoClient.AppearanceCell.Options.UseBackColor = True
        gcSellPricetoClient.AppearanceCell.Options.UseForeColor = True
        gcSellPricetoClient.Caption = "gcSellPricetoClient"
        gcSellPricetoClient.ColumnEdit = CalcSellPtoClient
        gcSellPricetoClient.FieldName = "PricetoClient"
        gcSellPricetoClient.MinWidth = 30
        gcSellPricetoClient.Name = "gcSellPricetoClient"
        gcSellPricetoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellPricetoClient.Visible = True
        gcSellPricetoClient.VisibleIndex = 5
        gcSellPricetoClient.Width = 112
        ' CalcSellPtoClient
        CalcSellPtoClient.AutoHeight = False
        CalcSellPtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcSellPtoClient.Mask.EditMask = "f8"
        CalcSellPtoClient.Name = "CalcSellPtoClient"
        ' gcSellYieldtoClient
        gcSellYieldtoClient.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcSellYieldtoClient.AppearanceCell.ForeColor = Color.Black
        gcSellYieldtoClient.AppearanceCell.Options.UseBackColor = True
        gcSellYieldtoClient.AppearanceCell.Options.UseForeColor = True
        gcSellYieldtoClient.Caption = "gcSellYieldtoClient"
        gcSellYieldtoClient.ColumnEdit = CalcEditSellCYield
        gcSellYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        gcSellYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellYieldtoClient.FieldName = "YieldtoClient"
        gcSellYieldtoClient.MinWidth = 30
        gcSellYieldtoClient.Name = "gcSellYieldtoClient"
        gcSellYieldtoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellYieldtoClient.Visible = True
        gcSellYieldtoClient.VisibleIndex = 6
        gcSellYieldtoClient.Width = 112
        ' CalcEditSellCYield
        CalcEditSellCYield.AutoHeight = False
        CalcEditSellCYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcEditSellCYield.DisplayFormat.FormatString = "{0:#.########%}"
        CalcEditSellCYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcEditSellCYield.Mask.EditMask = "p6"
        CalcEditSellCYield.Name = "CalcEditSellCYield"
        ' gcSellWSProfit
        gcSellWSProfit.Caption = "gcSellWSProfit"
        gcSellWSProfit.DisplayFormat.FormatString = "{0:n}"
        gcSellWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellWSProfit.FieldName = "WSProfit"
        gcSellWSProfit.MinWidth = 30
        gcSellWSProfit.Name = "gcSellWSProfit"
        gcSellWSProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellWSProfit.Visible = True
        gcSellWSProfit.VisibleIndex = 7
        gcSellWSProfit.Width = 112
        ' gcSellProceed
        gcSellProceed.Caption = "Proceed"
        gcSellProceed.DisplayFormat.FormatString = "{0:n}"
        gcSellProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellProceed.FieldName = "Proceed"
        gcSellProceed.MinWidth = 30
        gcSellProceed.Name = "gcSellProceed"
        gcSellProceed.OptionsColumn.AllowEdit = False
        gcSellProceed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellProceed.OptionsColumn.ReadOnly = True
        gcSellProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", " {0:n}")})
        gcSellProceed.Visible = True
        gcSellProceed.VisibleIndex = 8
        gcSellProceed.Width = 108
        ' gcSellMarketValue
        gcSellMarketValue.Caption = "Market Value"
        gcSellMarketValue.DisplayFormat.FormatString = "{0:n}"
        gcSellMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellMarketValue.FieldName = "MarketValue"
        gcSellMarketValue.MinWidth = 30
        gcSellMarketValue.Name = "gcSellMarketValue"
        gcSellMarketValue.OptionsColumn.AllowEdit = False
        gcSellMarketValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellMarketValue.OptionsColumn.ReadOnly = True
        gcSellMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        gcSellMarketValue.Visible = True
        gcSellMarketValue.VisibleIndex = 9
        gcSellMarketValue.Width = 84
        ' gcSellAccInt
        gcSellAccInt.Caption = "Accrued Interest"
        gcSellAccInt.DisplayFormat.FormatString = "{0:n}"
        gcSellAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellAccInt.FieldName = "AccruedInt"
        gcSellAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        gcSellAccInt.MinWidth = 30
        gcSellAccInt.Name = "gcSellAccInt"
        gcSellAccInt.OptionsColumn.AllowEdit = False
        gcSellAccInt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellAccInt.OptionsColumn.ReadOnly = True
        gcSellAccInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", " {0:n}")})
        gcSellAccInt.Visible = True
        gcSellAccInt.VisibleIndex = 10
        gcSellAccInt.Width = 132
        ' gcSellOtherFees
        gcSellOtherFees.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcSellOtherFees.AppearanceCell.ForeColor = Color.Black
        gcSellOtherFees.AppearanceCell.Options.UseBackColor = True
        gcSellOtherFees.AppearanceCell.Options.UseForeColor = True
        gcSellOtherFees.Caption = "gcSellOtherFees"
        gcSellOtherFees.DisplayFormat.FormatString = "{0:n}"
        gcSellOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellOtherFees.FieldName = "OtherFees"
        gcSellOtherFees.MinWidth = 30
        gcSellOtherFees.Name = "gcSellOtherFees"
        gcSellOtherFees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellOtherFees.Visible = True
        gcSellOtherFees.VisibleIndex = 11
        gcSellOtherFees.Width = 112
        ' gcSellAdj
        gcSellAdj.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcSellAdj.AppearanceCell.ForeColor = Color.Black
        gcSellAdj.AppearanceCell.Options.UseBackColor = True
        gcSellAdj.AppearanceCell.Options.UseForeColor = True
        gcSellAdj.AppearanceHeader.BackColor = Color.White
        gcSellAdj.AppearanceHeader.Options.UseBackColor = True
        gcSellAdj.Caption = "Adjustment"
        gcSellAdj.DisplayFormat.FormatString = "{0:n}"
        gcSellAdj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellAdj.FieldName = "Adjustment"
        gcSellAdj.MinWidth = 30
        gcSellAdj.Name = "gcSellAdj"
        gcSellAdj.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellAdj.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gcSellAdj.ToolTip = "Key in an amount to adjust this transaction"
        gcSellAdj.Visible = True
        gcSellAdj.VisibleIndex = 12
        gcSellAdj.Width = 90
        ' gcSellNAV
        gcSellNAV.Caption = "NAV"
        gcSellNAV.DisplayFormat.FormatString = "{0:n}"
        gcSellNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcSellNAV.FieldName = "NAV"
        gcSellNAV.MinWidth = 30
        gcSellNAV.Name = "gcSellNAV"
        gcSellNAV.OptionsColumn.AllowEdit = False
        gcSellNAV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcSellNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gcSellNAV.Visible = True
        gcSellNAV.VisibleIndex = 15
        gcSellNAV.Width = 105
        ' gccSellVeto
        gccSellVeto.Caption = "Veto Pass"
        gccSellVeto.FieldName = "Veto"
        gccSellVeto.MinWidth = 30
        gccSellVeto.Name = "gccSellVeto"
        gccSellVeto.OptionsColumn.AllowEdit = False
        gccSellVeto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccSellVeto.Visible = True
        gccSellVeto.VisibleIndex = 14
        gccSellVeto.Width = 112
        ' gccSellLimit
        gccSellLimit.Caption = "Max Limit"
        gccSellLimit.DisplayFormat.FormatString = "{0:n}"
        gccSellLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccSellLimit.FieldName = "MaxLimitAdj"
        gccSellLimit.ImageOptions.Image = CType(resources.GetObject("gccSellLimit.ImageOptions.Image"), Image)
        gccSellLimit.MinWidth = 30
        gccSellLimit.Name = "gccSellLimit"
        gccSellLimit.OptionsColumn.AllowEdit = False
        gccSellLimit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccSellLimit.Visible = True
        gccSellLimit.VisibleIndex = 13
        gccSellLimit.Width = 112
        ' gccSellLimitChk
        gccSellLimitChk.Caption = "Uploaded Flag"
        gccSellLimitChk.FieldName = "UpFlag"
        gccSellLimitChk.MinWidth = 30
        gccSellLimitChk.Name = "gccSellLimitChk"
        gccSellLimitChk.OptionsColumn.AllowEdit = False
        gccSellLimitChk.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccSellLimitChk.Width = 112
        ' gccSellExchgRate
        gccSellExchgRate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccSellExchgRate.AppearanceCell.ForeColor = Color.Black
        gccSellExchgRate.AppearanceCell.Options.UseBackColor = True
        gccSellExchgRate.AppearanceCell.Options.UseForeColor = True
        gccSellExchgRate.Caption = "Exchg Rate"
        gccSellExchgRate.ColumnEdit = RepositoryItemCalcEdit3
        gccSellExchgRate.FieldName = "ExchangeRate"
        gccSellExchgRate.MinWidth = 30
        gccSellExchgRate.Name = "gccSellExchgRate"
        gccSellExchgRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccSellExchgRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gccSellExchgRate.Visible = True
        gccSellExchgRate.VisibleIndex = 16
        gccSellExchgRate.Width = 112
        ' RepositoryItemCalcEdit3
        RepositoryItemCalcEdit3.AutoHeight = False
        RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        ' RepositoryItemCalcEdit4
        RepositoryItemCalcEdit4.AutoHeight = False
        RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        ' CalcEditUnit
        CalcEditUnit.AutoHeight = False
        CalcEditUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcEditUnit.Name = "CalcEditUnit"
        ' RepositoryItemCheckEdit1
        RepositoryItemCheckEdit1.AutoHeight = False
        RepositoryItemCheckEdit1.Caption = "Check"
        RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        ' CalcEditCYield
        CalcEditCYield.AutoHeight = False
        CalcEditCYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcEditCYield.DisplayFormat.FormatString = "{0:#.########%}"
        CalcEditCYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcEditCYield.Mask.EditMask = "p6"
        CalcEditCYield.Name = "CalcEditCYield"
        ' CalcEditPtoClient
        CalcEditPtoClient.AutoHeight = False
        CalcEditPtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcEditPtoClient.Mask.EditMask = "f8"
        CalcEditPtoClient.Name = "CalcEditPtoClient"
        ' cboInvType
        cboInvType.AutoHeight = False
        cboInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboInvType.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        cboInvType.Name = "cboInvType"
        ' cboSellInvType
        cboSellInvType.AutoHeight = False
        cboSellInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboSellInvType.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        cboSellInvType.Name = "cboSellInvType"
        ' cboEditInvType
        cboEditInvType.AutoHeight = False
        cboEditInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboEditInvType.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        cboEditInvType.Name = "cboEditInvType"
        ' gcBondEditView
        gcBondEditView.Appearance.TopNewRow.BackColor = Color.Silver
        gcBondEditView.Appearance.TopNewRow.Options.UseBackColor = True
        gcBondEditView.AppearancePrint.FooterPanel.BackColor = Color.White
        gcBondEditView.AppearancePrint.FooterPanel.Font = New Font("Tahoma", 9F, FontStyle.Bold)
        gcBondEditView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        gcBondEditView.AppearancePrint.FooterPanel.Options.UseFont = True
        gcBondEditView.AppearancePrint.HeaderPanel.BackColor = Color.White
        gcBondEditView.AppearancePrint.HeaderPanel.Font = New Font("Tahoma", 9F, FontStyle.Bold)
        gcBondEditView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        gcBondEditView.AppearancePrint.HeaderPanel.Options.UseFont = True
        gcBondEditView.AppearancePrint.Preview.BackColor = Color.White
        gcBondEditView.AppearancePrint.Preview.Font = New Font("Tahoma", 9F)
        gcBondEditView.AppearancePrint.Preview.Options.UseBackColor = True
        gcBondEditView.AppearancePrint.Preview.Options.UseFont = True
        gcBondEditView.AppearancePrint.Row.BackColor = Color.White
        gcBondEditView.AppearancePrint.Row.Font = New Font("Tahoma", 9F)
        gcBondEditView.AppearancePrint.Row.Options.UseBackColor = True
        gcBondEditView.AppearancePrint.Row.Options.UseFont = True
        gcBondEditView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gcBondEditView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {gcEditFundCode, gcEditTranMode, gcEditInvType, gcEditUnitFV, gcEditPricetoClient, gcEditYieldtoClient, gcEditWSProfit, gcEditProceed, gcEditMV, gcEditAccInt, gcEditOtherFees, gccEditAdj, gcEditNAV, gccEditVeto, gccEditLimit, GridColumn11, gcEditExchgRate, gcEditAutoIncWithdrawal})
        gcBondEditView.DetailHeight = 511
        gcBondEditView.GridControl = gcBondPurchase
        gcBondEditView.IndicatorWidth = 45
        gcBondEditView.Name = "gcBondEditView"
        gcBondEditView.NewItemRowText = "Press insert button to insert new row"
        gcBondEditView.OptionsCustomization.AllowGroup = False
        gcBondEditView.OptionsPrint.ExpandAllDetails = True
        gcBondEditView.OptionsSelection.EnableAppearanceFocusedRow = False
        gcBondEditView.OptionsView.ColumnAutoWidth = False
        gcBondEditView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        gcBondEditView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        gcBondEditView.OptionsView.ShowFooter = True
        gcBondEditView.OptionsView.ShowGroupPanel = False
        ' gcEditFundCode
        gcEditFundCode.Caption = "gcEditFundCode"
        gcEditFundCode.FieldName = "qFundCode"
        gcEditFundCode.MinWidth = 30
        gcEditFundCode.Name = "gcEditFundCode"
        gcEditFundCode.OptionsColumn.AllowEdit = False
        gcEditFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        gcEditFundCode.Visible = True
        gcEditFundCode.VisibleIndex = 0
        gcEditFundCode.Width = 172
        ' gcEditTranMode
        gcEditTranMode.Caption = "gcEditTranMode"
        gcEditTranMode.FieldName = "TranMode"
        gcEditTranMode.MinWidth = 30
        gcEditTranMode.Name = "gcEditTranMode"
        gcEditTranMode.OptionsColumn.AllowEdit = False
        gcEditTranMode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditTranMode.Visible = True
        gcEditTranMode.VisibleIndex = 1
        gcEditTranMode.Width = 112
        ' gcEditInvType
        gcEditInvType.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcEditInvType.AppearanceCell.ForeColor = Color.Black
        gcEditInvType.AppearanceCell.Options.UseBackColor = True
        gcEditInvType.AppearanceCell.Options.UseForeColor = True
        gcEditInvType.Caption = "GridColumn1"
        gcEditInvType.ColumnEdit = cmbInvType
        gcEditInvType.FieldName = "qInvType"
        gcEditInvType.MinWidth = 30
        gcEditInvType.Name = "gcEditInvType"
        gcEditInvType.Visible = True
        gcEditInvType.VisibleIndex = 2
        gcEditInvType.Width = 112
        ' gcEditUnitFV
        gcEditUnitFV.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcEditUnitFV.AppearanceCell.ForeColor = Color.Black
        gcEditUnitFV.AppearanceCell.Options.UseBackColor = True
        gcEditUnitFV.AppearanceCell.Options.UseForeColor = True
        gcEditUnitFV.Caption = "gcEditUnitFV"
        gcEditUnitFV.ColumnEdit = CalcEditUnit
        gcEditUnitFV.DisplayFormat.FormatString = "{0:n}"
        gcEditUnitFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditUnitFV.FieldName = "AllocateUnit"
        gcEditUnitFV.MinWidth = 30
        gcEditUnitFV.Name = "gcEditUnitFV"
        gcEditUnitFV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditUnitFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n}")})
        gcEditUnitFV.ToolTip = "Key in the Unit for this transaction"
        gcEditUnitFV.Visible = True
        gcEditUnitFV.VisibleIndex = 3
        gcEditUnitFV.Width = 121
        ' gcEditPricetoClient
        gcEditPricetoClient.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcEditPricetoClient.AppearanceCell.ForeColor = Color.Black
        gcEditPricetoClient.AppearanceCell.Options.UseBackColor = True
        gcEditPricetoClient.AppearanceCell.Options.UseForeColor = True
        gcEditPricetoClient.Caption = "gcEditPricetoClient"
        gcEditPricetoClient.ColumnEdit = CalcEditPtoClient
        gcEditPricetoClient.FieldName = "PricetoClient"
        gcEditPricetoClient.MinWidth = 30
        gcEditPricetoClient.Name = "gcEditPricetoClient"
        gcEditPricetoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditPricetoClient.Visible = True
        gcEditPricetoClient.VisibleIndex = 4
        gcEditPricetoClient.Width = 112
        ' gcEditYieldtoClient
        gcEditYieldtoClient.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcEditYieldtoClient.AppearanceCell.ForeColor = Color.Black
        gcEditYieldtoClient.AppearanceCell.Options.UseBackColor = True
        gcEditYieldtoClient.AppearanceCell.Options.UseForeColor = True
        gcEditYieldtoClient.Caption = "gcEditYieldtoClient"
        gcEditYieldtoClient.ColumnEdit = CalcEditCYield
        gcEditYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        gcEditYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditYieldtoClient.FieldName = "YieldtoClient"
        gcEditYieldtoClient.MinWidth = 30
        gcEditYieldtoClient.Name = "gcEditYieldtoClient"
        gcEditYieldtoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditYieldtoClient.Visible = True
        gcEditYieldtoClient.VisibleIndex = 5
        gcEditYieldtoClient.Width = 112
        ' gcEditWSProfit
        gcEditWSProfit.Caption = "gcEditWSProfit"
        gcEditWSProfit.DisplayFormat.FormatString = "{0:n}"
        gcEditWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditWSProfit.FieldName = "WSProfit"
        gcEditWSProfit.MinWidth = 30
        gcEditWSProfit.Name = "gcEditWSProfit"
        gcEditWSProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditWSProfit.Visible = True
        gcEditWSProfit.VisibleIndex = 6
        gcEditWSProfit.Width = 112
        ' gcEditProceed
        gcEditProceed.Caption = "gcEditProceed"
        gcEditProceed.DisplayFormat.FormatString = "{0:n}"
        gcEditProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditProceed.FieldName = "Proceed"
        gcEditProceed.MinWidth = 30
        gcEditProceed.Name = "gcEditProceed"
        gcEditProceed.OptionsColumn.AllowEdit = False
        gcEditProceed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditProceed.OptionsColumn.ReadOnly = True
        gcEditProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", " {0:n}")})
        gcEditProceed.Visible = True
        gcEditProceed.VisibleIndex = 7
        gcEditProceed.Width = 108
        ' gcEditMV
        gcEditMV.Caption = "gcEditMV"
        gcEditMV.DisplayFormat.FormatString = "{0:n}"
        gcEditMV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditMV.FieldName = "MarketValue"
        gcEditMV.MinWidth = 30
        gcEditMV.Name = "gcEditMV"
        gcEditMV.OptionsColumn.AllowEdit = False
        gcEditMV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditMV.OptionsColumn.ReadOnly = True
        gcEditMV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        gcEditMV.Visible = True
        gcEditMV.VisibleIndex = 8
        gcEditMV.Width = 84
        ' gcEditAccInt
        gcEditAccInt.Caption = "gcEditAccInt"
        gcEditAccInt.DisplayFormat.FormatString = "{0:n}"
        gcEditAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditAccInt.FieldName = "AccruedInt"
        gcEditAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        gcEditAccInt.MinWidth = 30
        gcEditAccInt.Name = "gcEditAccInt"
        gcEditAccInt.OptionsColumn.AllowEdit = False
        gcEditAccInt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditAccInt.OptionsColumn.ReadOnly = True
        gcEditAccInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", " {0:n}")})
        gcEditAccInt.Visible = True
        gcEditAccInt.VisibleIndex = 9
        gcEditAccInt.Width = 132
        ' gcEditOtherFees
        gcEditOtherFees.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcEditOtherFees.AppearanceCell.ForeColor = Color.Black
        gcEditOtherFees.AppearanceCell.Options.UseBackColor = True
        gcEditOtherFees.AppearanceCell.Options.UseForeColor = True
        gcEditOtherFees.Caption = "gcEditOtherFees"
        gcEditOtherFees.DisplayFormat.FormatString = "{0:n}"
        gcEditOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditOtherFees.FieldName = "OtherFees"
        gcEditOtherFees.MinWidth = 30
        gcEditOtherFees.Name = "gcEditOtherFees"
        gcEditOtherFees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditOtherFees.Visible = True
        gcEditOtherFees.VisibleIndex = 10
        gcEditOtherFees.Width = 112
        ' gccEditAdj
        gccEditAdj.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gccEditAdj.AppearanceCell.ForeColor = Color.Black
        gccEditAdj.AppearanceCell.Options.UseBackColor = True
        gccEditAdj.AppearanceCell.Options.UseForeColor = True
        gccEditAdj.AppearanceHeader.BackColor = Color.White
        gccEditAdj.AppearanceHeader.Options.UseBackColor = True
        gccEditAdj.Caption = "Adjustment"
        gccEditAdj.DisplayFormat.FormatString = "{0:n}"
        gccEditAdj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccEditAdj.FieldName = "Adjustment"
        gccEditAdj.MinWidth = 30
        gccEditAdj.Name = "gccEditAdj"
        gccEditAdj.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccEditAdj.ToolTip = "Key in an amount to adjust this transaction"
        gccEditAdj.Visible = True
        gccEditAdj.VisibleIndex = 11
        gccEditAdj.Width = 90
        ' gcEditNAV
        gcEditNAV.Caption = "gcEditNAV"
        gcEditNAV.DisplayFormat.FormatString = "{0:n}"
        gcEditNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcEditNAV.FieldName = "NAV"
        gcEditNAV.MinWidth = 30
        gcEditNAV.Name = "gcEditNAV"
        gcEditNAV.OptionsColumn.AllowEdit = False
        gcEditNAV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditNAV.OptionsColumn.ReadOnly = True
        gcEditNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gcEditNAV.Visible = True
        gcEditNAV.VisibleIndex = 12
        gcEditNAV.Width = 105
        ' gccEditVeto
        gccEditVeto.Caption = "gccEditVeto"
        gccEditVeto.FieldName = "Veto"
        gccEditVeto.MinWidth = 30
        gccEditVeto.Name = "gccEditVeto"
        gccEditVeto.OptionsColumn.AllowEdit = False
        gccEditVeto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccEditVeto.Visible = True
        gccEditVeto.VisibleIndex = 14
        gccEditVeto.Width = 112
        ' gccEditLimit
        gccEditLimit.Caption = "Max Limit"
        gccEditLimit.DisplayFormat.FormatString = "{0:n}"
        gccEditLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gccEditLimit.FieldName = "MaxLimitAdj"
        gccEditLimit.ImageOptions.Image = CType(resources.GetObject("gccEditLimit.ImageOptions.Image"), Image)
        gccEditLimit.MinWidth = 30
        gccEditLimit.Name = "gccEditLimit"
        gccEditLimit.OptionsColumn.AllowEdit = False
        gccEditLimit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gccEditLimit.Visible = True
        gccEditLimit.VisibleIndex = 13
        gccEditLimit.Width = 112
        ' GridColumn11
        GridColumn11.Caption = "Uploaded Flag"
        GridColumn11.FieldName = "UpFlag"
        GridColumn11.MinWidth = 30
        GridColumn11.Name = "GridColumn11"
        GridColumn11.OptionsColumn.AllowEdit = False
        GridColumn11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        GridColumn11.Width = 112
        ' gcEditExchgRate
        gcEditExchgRate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
        gcEditExchgRate.AppearanceCell.ForeColor = Color.Black
        gcEditExchgRate.AppearanceCell.Options.UseBackColor = True
        gcEditExchgRate.AppearanceCell.Options.UseForeColor = True
        gcEditExchgRate.Caption = "gcEditExchgRate"
        gcEditExchgRate.ColumnEdit = RepositoryItemCalcEdit4
        gcEditExchgRate.FieldName = "ExchangeRate"
        gcEditExchgRate.MinWidth = 30
        gcEditExchgRate.Name = "gcEditExchgRate"
        gcEditExchgRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        gcEditExchgRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        gcEditExchgRate.Visible = True
        gcEditExchgRate.VisibleIndex = 15
        gcEditExchgRate.Width = 112
        ' LabelControl17
        LabelControl17.Appearance.Font = New Font("Tahoma", 7F)
        LabelControl17.Appearance.ForeColor = Color.FromArgb(CByte(64), CByte(64), CByte(64))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.Appearance.Options.UseForeColor = True
        LabelControl17.Location = New Point(544, 176)
        LabelControl17.Margin = New Padding(4, 5, 4, 5)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New Size(623, 17)
        LabelControl17.TabIndex = 47
        LabelControl17.Text = "* Press INSERT keyboard button to insert a new row, press DELETE button to delete the selected row"
        ' LblSystemDate
        LblSystemDate.Location = New Point(21, 95)
        LblSystemDate.Margin = New Padding(4, 5, 4, 5)
        LblSystemDate.Name = "LblSystemDate"
        LblSystemDate.Size = New Size(104, 19)
        LblSystemDate.TabIndex = 0
        LblSystemDate.Text = "LblSystemDate"
        ' dtSysDate
        dtSysDate.EditValue = Nothing
        dtSysDate.Enabled = False
        dtSysDate.Location = New Point(156, 85)
        dtSysDate.Margin = New Padding(4, 5, 4, 5)
        dtSysDate.Name = "dtSysDate"
        dtSysDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtSysDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtSysDate.Properties.ReadOnly = True
        dtSysDate.Size = New Size(189, 26)
        dtSysDate.TabIndex = 2
        ' LblStockCode
        LblStockCode.Location = New Point(21, 133)
        LblStockCode.Margin = New Padding(4, 5, 4, 5)
        LblStockCode.Name = "LblStockCode"
        LblStockCode.Size = New Size(95, 19)
        LblStockCode.TabIndex = 2
        LblStockCode.Text = "LblStockCode"
        ' LblCleanPrice
        LblCleanPrice.Location = New Point(18, 617)
        LblCleanPrice.Margin = New Padding(4, 5, 4, 5)
        LblCleanPrice.Name = "LblCleanPrice"
        LblCleanPrice.Size = New Size(94, 19)
        LblCleanPrice.TabIndex = 11
        LblCleanPrice.Text = "LblCleanPrice"
        ' CalcPrice
        CalcPrice.EnterMoveNextControl = True
        CalcPrice.Location = New Point(156, 614)
        CalcPrice.Margin = New Padding(4, 5, 4, 5)
        CalcPrice.Name = "CalcPrice"
        CalcPrice.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcPrice.Properties.Appearance.Options.UseBackColor = True
        CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcPrice.Properties.DisplayFormat.FormatString = "f8"
        CalcPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcPrice.Properties.MaxLength = 20
        CalcPrice.Properties.Precision = 8
        CalcPrice.Size = New Size(189, 26)
        CalcPrice.TabIndex = 11
        ' LblFinalYield
        LblFinalYield.Location = New Point(20, 655)
        LblFinalYield.Margin = New Padding(4, 5, 4, 5)
        LblFinalYield.Name = "LblFinalYield"
        LblFinalYield.Size = New Size(89, 19)
        LblFinalYield.TabIndex = 13
        LblFinalYield.Text = "LblFinalYield"
        ' CalcBuyYield
        CalcBuyYield.EnterMoveNextControl = True
        CalcBuyYield.Location = New Point(156, 652)
        CalcBuyYield.Margin = New Padding(4, 5, 4, 5)
        CalcBuyYield.Name = "CalcBuyYield"
        CalcBuyYield.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcBuyYield.Properties.Appearance.Options.UseBackColor = True
        CalcBuyYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcBuyYield.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        CalcBuyYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcBuyYield.Properties.Mask.EditMask = "p6"
        CalcBuyYield.Properties.MaxLength = 9
        CalcBuyYield.Properties.NullText = "0"
        CalcBuyYield.Properties.Precision = 8
        CalcBuyYield.Size = New Size(189, 26)
        CalcBuyYield.TabIndex = 12
        ' LblCoupon
        LblCoupon.Location = New Point(20, 812)
        LblCoupon.Margin = New Padding(4, 5, 4, 5)
        LblCoupon.Name = "LblCoupon"
        LblCoupon.Size = New Size(76, 19)
        LblCoupon.TabIndex = 15
        LblCoupon.Text = "LblCoupon"
        ' LblCounterParty
        LblCounterParty.Location = New Point(21, 345)
        LblCounterParty.Margin = New Padding(4, 5, 4, 5)
        LblCounterParty.Name = "LblCounterParty"
        LblCounterParty.Size = New Size(113, 19)
        LblCounterParty.TabIndex = 17
        LblCounterParty.Text = "LblCounterParty"
        ' LblValueDate
        LblValueDate.Location = New Point(20, 300)
        LblValueDate.Margin = New Padding(4, 5, 4, 5)
        LblValueDate.Name = "LblValueDate"
        LblValueDate.Size = New Size(92, 19)
        LblValueDate.TabIndex = 19
        LblValueDate.Text = "LblValueDate"
        ' dtpValueDate
        dtpValueDate.EditValue = Nothing
        dtpValueDate.EnterMoveNextControl = True
        dtpValueDate.Location = New Point(157, 297)
        dtpValueDate.Margin = New Padding(4, 5, 4, 5)
        dtpValueDate.Name = "dtpValueDate"
        dtpValueDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpValueDate.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpValueDate.Size = New Size(189, 26)
        dtpValueDate.TabIndex = 6
        ' LblDealDate
        LblDealDate.Location = New Point(21, 218)
        LblDealDate.Margin = New Padding(4, 5, 4, 5)
        LblDealDate.Name = "LblDealDate"
        LblDealDate.Size = New Size(84, 19)
        LblDealDate.TabIndex = 21
        LblDealDate.Text = "LblDealDate"
        ' dtpDealDate
        dtpDealDate.EditValue = Nothing
        dtpDealDate.EnterMoveNextControl = True
        dtpDealDate.Location = New Point(156, 207)
        dtpDealDate.Margin = New Padding(4, 5, 4, 5)
        dtpDealDate.Name = "dtpDealDate"
        dtpDealDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpDealDate.Properties.Appearance.Options.UseBackColor = True
        dtpDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpDealDate.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpDealDate.Size = New Size(189, 26)
        dtpDealDate.TabIndex = 5
        ' LblLCD
        LblLCD.Location = New Point(18, 733)
        LblLCD.Margin = New Padding(4, 5, 4, 5)
        LblLCD.Name = "LblLCD"
        LblLCD.Size = New Size(50, 19)
        LblLCD.TabIndex = 23
        LblLCD.Text = "LblLCD"
        ' dtpLCD
        dtpLCD.EditValue = Nothing
        dtpLCD.EnterMoveNextControl = True
        dtpLCD.Location = New Point(156, 730)
        dtpLCD.Margin = New Padding(4, 5, 4, 5)
        dtpLCD.Name = "dtpLCD"
        dtpLCD.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpLCD.Properties.Appearance.Options.UseBackColor = True
        dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpLCD.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpLCD.Size = New Size(189, 26)
        dtpLCD.TabIndex = 14
        ' LblNCD
        LblNCD.Location = New Point(18, 772)
        LblNCD.Margin = New Padding(4, 5, 4, 5)
        LblNCD.Name = "LblNCD"
        LblNCD.Size = New Size(53, 19)
        LblNCD.TabIndex = 25
        LblNCD.Text = "LblNCD"
        ' dtpNCD
        dtpNCD.EditValue = Nothing
        dtpNCD.EnterMoveNextControl = True
        dtpNCD.Location = New Point(156, 769)
        dtpNCD.Margin = New Padding(4, 5, 4, 5)
        dtpNCD.Name = "dtpNCD"
        dtpNCD.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpNCD.Properties.Appearance.Options.UseBackColor = True
        dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpNCD.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpNCD.Size = New Size(189, 26)
        dtpNCD.TabIndex = 15
        ' LblMaturityDate
        LblMaturityDate.Location = New Point(21, 1000)
        LblMaturityDate.Margin = New Padding(4, 5, 4, 5)
        LblMaturityDate.Name = "LblMaturityDate"
        LblMaturityDate.Size = New Size(110, 19)
        LblMaturityDate.TabIndex = 27
        LblMaturityDate.Text = "LblMaturityDate"
        ' dtpMaturityDt
        dtpMaturityDt.EditValue = Nothing
        dtpMaturityDt.Enabled = False
        dtpMaturityDt.Location = New Point(155, 997)
        dtpMaturityDt.Margin = New Padding(4, 5, 4, 5)
        dtpMaturityDt.Name = "dtpMaturityDt"
        dtpMaturityDt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpMaturityDt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpMaturityDt.Properties.ReadOnly = True
        dtpMaturityDt.Size = New Size(189, 26)
        dtpMaturityDt.TabIndex = 28
        ' LblTranMethod
        LblTranMethod.Location = New Point(21, 1120)
        LblTranMethod.Margin = New Padding(4, 5, 4, 5)
        LblTranMethod.Name = "LblTranMethod"
        LblTranMethod.Size = New Size(106, 19)
        LblTranMethod.TabIndex = 29
        LblTranMethod.Text = "LblTranMethod"
        ' txtTranMethod
        txtTranMethod.Location = New Point(155, 1117)
        txtTranMethod.Margin = New Padding(4, 5, 4, 5)
        txtTranMethod.Name = "txtTranMethod"
        txtTranMethod.Properties.AllowFocused = False
        txtTranMethod.Properties.ReadOnly = True
        txtTranMethod.Size = New Size(189, 26)
        txtTranMethod.TabIndex = 30
        ' LblCapitalValue
        LblCapitalValue.Location = New Point(19, 851)
        LblCapitalValue.Margin = New Padding(4, 5, 4, 5)
        LblCapitalValue.Name = "LblCapitalValue"
        LblCapitalValue.Size = New Size(108, 19)
        LblCapitalValue.TabIndex = 31
        LblCapitalValue.Text = "LblCapitalValue"
        ' txtCapitalValue
        txtCapitalValue.Location = New Point(156, 848)
        txtCapitalValue.Margin = New Padding(4, 5, 4, 5)
        txtCapitalValue.Name = "txtCapitalValue"
        txtCapitalValue.Properties.AllowFocused = False
        txtCapitalValue.Properties.DisplayFormat.FormatString = "{0:n}"
        txtCapitalValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCapitalValue.Properties.ReadOnly = True
        txtCapitalValue.Size = New Size(189, 26)
        txtCapitalValue.TabIndex = 32
        ' LblAccrInterest
        LblAccrInterest.Location = New Point(18, 694)
        LblAccrInterest.Margin = New Padding(4, 5, 4, 5)
        LblAccrInterest.Name = "LblAccrInterest"
        LblAccrInterest.Size = New Size(106, 19)
        LblAccrInterest.TabIndex = 33
        LblAccrInterest.Text = "LblAccrInterest"
        ' cmbBndStock
        cmbBndStock.Location = New Point(156, 123)
        cmbBndStock.Margin = New Padding(4, 5, 4, 5)
        cmbBndStock.Name = "cmbBndStock"
        cmbBndStock.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbBndStock.Properties.Appearance.Options.UseBackColor = True
        cmbBndStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbBndStock.Properties.DropDownRows = 8
        cmbBndStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbBndStock.Properties.HotTrackItems = False
        cmbBndStock.Properties.NullText = ""
        cmbBndStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbBndStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbBndStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbBndStock.Size = New Size(189, 26)
        cmbBndStock.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Select Stock Code"
        dvpBond.SetValidationRule(cmbBndStock, ConditionValidationRule1)
        ' cmbCounterParty
        cmbCounterParty.Location = New Point(156, 342)
        cmbCounterParty.Margin = New Padding(4, 5, 4, 5)
        cmbCounterParty.Name = "cmbCounterParty"
        cmbCounterParty.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbCounterParty.Properties.DropDownRows = 8
        cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        cmbCounterParty.Properties.HotTrackItems = False
        cmbCounterParty.Properties.NullText = ""
        cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbCounterParty.Size = New Size(189, 26)
        cmbCounterParty.TabIndex = 7
        ' LblTranType
        LblTranType.Location = New Point(21, 57)
        LblTranType.Margin = New Padding(4, 5, 4, 5)
        LblTranType.Name = "LblTranType"
        LblTranType.Size = New Size(89, 19)
        LblTranType.TabIndex = 44
        LblTranType.Text = "LblTranType"
        ' CmbBndTranMode
        CmbBndTranMode.EditValue = "Buy"
        CmbBndTranMode.Location = New Point(156, 47)
        CmbBndTranMode.Margin = New Padding(4, 5, 4, 5)
        CmbBndTranMode.Name = "CmbBndTranMode"
        CmbBndTranMode.Properties.Appearance.BackColor = Color.LightGreen
        CmbBndTranMode.Properties.Appearance.ForeColor = Color.Black
        CmbBndTranMode.Properties.Appearance.Options.UseBackColor = True
        CmbBndTranMode.Properties.Appearance.Options.UseForeColor = True
        CmbBndTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CmbBndTranMode.Size = New Size(68, 26)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Choose Transaction Mode" & vbCrLf & "Buy OR Sell"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        CmbBndTranMode.SuperTip = SuperToolTip1
        CmbBndTranMode.TabIndex = 1
        ' LblTtlFaceValue
        LblTtlFaceValue.Location = New Point(21, 174)
        LblTtlFaceValue.Margin = New Padding(4, 5, 4, 5)
        LblTtlFaceValue.Name = "LblTtlFaceValue"
        LblTtlFaceValue.Size = New Size(110, 19)
        LblTtlFaceValue.TabIndex = 46
        LblTtlFaceValue.Text = "LblTtlFaceValue"
        ' calcTtlFaceValue
        calcTtlFaceValue.EnterMoveNextControl = True
        calcTtlFaceValue.Location = New Point(156, 163)
        calcTtlFaceValue.Margin = New Padding(4, 5, 4, 5)
        calcTtlFaceValue.Name = "calcTtlFaceValue"
        calcTtlFaceValue.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcTtlFaceValue.Properties.Appearance.Options.UseBackColor = True
        calcTtlFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcTtlFaceValue.Properties.DisplayFormat.FormatString = "{0:n}"
        calcTtlFaceValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcTtlFaceValue.Size = New Size(189, 26)
        calcTtlFaceValue.TabIndex = 4
        calcTtlFaceValue.Visible = False
        ' XtraScrollableControl1
        XtraScrollableControl1.AutoScrollMinSize = New Size(0, 820)
        XtraScrollableControl1.Controls.Add(GcBondDetails)
        XtraScrollableControl1.Dock = DockStyle.Left
        XtraScrollableControl1.Location = New Point(0, 0)
        XtraScrollableControl1.Margin = New Padding(4, 5, 4, 5)
        XtraScrollableControl1.Name = "XtraScrollableControl1"
        XtraScrollableControl1.Size = New Size(512, 1274)
        XtraScrollableControl1.TabIndex = 49
        ' GcBondDetails
        GcBondDetails.Controls.Add(txtWSCapitalValue)
        GcBondDetails.Controls.Add(TextWSProfit)
        GcBondDetails.Controls.Add(LabelWSProfit)
        GcBondDetails.Controls.Add(LblMarginYield)
        GcBondDetails.Controls.Add(calcMarginYield)
        GcBondDetails.Controls.Add(CalcMargin)
        GcBondDetails.Controls.Add(LblMargin)
        GcBondDetails.Controls.Add(LabelControl1)
        GcBondDetails.Controls.Add(calcTtlFaceValue)
        GcBondDetails.Controls.Add(TxtTotalFaceValue)
        GcBondDetails.Controls.Add(TextProceed)
        GcBondDetails.Controls.Add(LabelProceed)
        GcBondDetails.Controls.Add(TxtBNDType)
        GcBondDetails.Controls.Add(LblBNDType)
        GcBondDetails.Controls.Add(TxtSpread)
        GcBondDetails.Controls.Add(CalcCoupon)
        GcBondDetails.Controls.Add(LblSpread)
        GcBondDetails.Controls.Add(TxtDealerName)
        GcBondDetails.Controls.Add(LblDealerName)
        GcBondDetails.Controls.Add(chkCrossTrade)
        GcBondDetails.Controls.Add(dtpAccDate)
        GcBondDetails.Controls.Add(LblAccountingDate)
        GcBondDetails.Controls.Add(picBuySell)
        GcBondDetails.Controls.Add(txtSettCurr)
        GcBondDetails.Controls.Add(LblSettCurrency)
        GcBondDetails.Controls.Add(cmbLongTerm)
        GcBondDetails.Controls.Add(LblLongTerm)
        GcBondDetails.Controls.Add(txtFrequency)
        GcBondDetails.Controls.Add(LblFrequency)
        GcBondDetails.Controls.Add(grpCalculation)
        GcBondDetails.Controls.Add(calcAccInt)
        GcBondDetails.Controls.Add(txtExcelBasis)
        GcBondDetails.Controls.Add(LblExcelBasis)
        GcBondDetails.Controls.Add(LblTtlFaceValue)
        GcBondDetails.Controls.Add(CmbBndTranMode)
        GcBondDetails.Controls.Add(LblTranType)
        GcBondDetails.Controls.Add(cmbCounterParty)
        GcBondDetails.Controls.Add(cmbBndStock)
        GcBondDetails.Controls.Add(LblAccrInterest)
        GcBondDetails.Controls.Add(txtCapitalValue)
        GcBondDetails.Controls.Add(LblCapitalValue)
        GcBondDetails.Controls.Add(txtTranMethod)
        GcBondDetails.Controls.Add(LblTranMethod)
        GcBondDetails.Controls.Add(dtpMaturityDt)
        GcBondDetails.Controls.Add(LblMaturityDate)
        GcBondDetails.Controls.Add(dtpNCD)
        GcBondDetails.Controls.Add(LblNCD)
        GcBondDetails.Controls.Add(dtpLCD)
        GcBondDetails.Controls.Add(LblLCD)
        GcBondDetails.Controls.Add(dtpDealDate)
        GcBondDetails.Controls.Add(LblDealDate)
        GcBondDetails.Controls.Add(dtpValueDate)
        GcBondDetails.Controls.Add(LblValueDate)
        GcBondDetails.Controls.Add(LblCounterParty)
        GcBondDetails.Controls.Add(LblCoupon)
        GcBondDetails.Controls.Add(CalcBuyYield)
        GcBondDetails.Controls.Add(LblFinalYield)
        GcBondDetails.Controls.Add(CalcPrice)
        GcBondDetails.Controls.Add(LblCleanPrice)
        GcBondDetails.Controls.Add(LblStockCode)
        GcBondDetails.Controls.Add(dtSysDate)
        GcBondDetails.Controls.Add(LblSystemDate)
        GcBondDetails.Dock = DockStyle.Fill
        GcBondDetails.Location = New Point(0, 0)
        GcBondDetails.Margin = New Padding(4, 5, 4, 5)
        GcBondDetails.Name = "GcBondDetails"
        GcBondDetails.Size = New Size(512, 1274)
        GcBondDetails.TabIndex = 38
        GcBondDetails.Text = "GcBondDetails"
        ' txtWSCapitalValue
        txtWSCapitalValue.Location = New Point(157, 844)
        txtWSCapitalValue.Margin = New Padding(4, 5, 4, 5)
        txtWSCapitalValue.Name = "txtWSCapitalValue"
        txtWSCapitalValue.Properties.AllowFocused = False
        txtWSCapitalValue.Properties.DisplayFormat.FormatString = "{0:n}"
        txtWSCapitalValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtWSCapitalValue.Properties.ReadOnly = True
        txtWSCapitalValue.Size = New Size(189, 26)
        txtWSCapitalValue.TabIndex = 103
        ' TextWSProfit
        TextWSProfit.Location = New Point(155, 921)
        TextWSProfit.Margin = New Padding(4, 5, 4, 5)
        TextWSProfit.Name = "TextWSProfit"
        TextWSProfit.Properties.AllowFocused = False
        TextWSProfit.Properties.DisplayFormat.FormatString = "{0:n}"
        TextWSProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        TextWSProfit.Properties.ReadOnly = True
        TextWSProfit.Size = New Size(189, 26)
        TextWSProfit.TabIndex = 102
        ' LabelWSProfit
        LabelWSProfit.Location = New Point(21, 928)
        LabelWSProfit.Margin = New Padding(4, 5, 4, 5)
        LabelWSProfit.Name = "LabelWSProfit"
        LabelWSProfit.Size = New Size(98, 19)
        LabelWSProfit.TabIndex = 101
        LabelWSProfit.Text = "LabelWSProfit"
        ' LblMarginYield
        LblMarginYield.Location = New Point(19, 579)
        LblMarginYield.Margin = New Padding(4, 5, 4, 5)
        LblMarginYield.Name = "LblMarginYield"
        LblMarginYield.Size = New Size(104, 19)
        LblMarginYield.TabIndex = 100
        LblMarginYield.Text = "LblMarginYield"
        ' calcMarginYield
        calcMarginYield.EnterMoveNextControl = True
        calcMarginYield.Location = New Point(156, 576)
        calcMarginYield.Margin = New Padding(4, 5, 4, 5)
        calcMarginYield.Name = "calcMarginYield"
        calcMarginYield.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcMarginYield.Properties.Appearance.Options.UseBackColor = True
        calcMarginYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcMarginYield.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        calcMarginYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcMarginYield.Properties.MaxLength = 20
        calcMarginYield.Properties.Precision = 8
        calcMarginYield.Size = New Size(189, 26)
        calcMarginYield.TabIndex = 99
        ' CalcMargin
        CalcMargin.EnterMoveNextControl = True
        CalcMargin.Location = New Point(156, 540)
        CalcMargin.Margin = New Padding(4, 5, 4, 5)
        CalcMargin.Name = "CalcMargin"
        CalcMargin.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcMargin.Properties.Appearance.Options.UseBackColor = True
        CalcMargin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcMargin.Properties.DisplayFormat.FormatString = "f8"
        CalcMargin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcMargin.Properties.MaxLength = 20
        CalcMargin.Properties.Precision = 8
        CalcMargin.Size = New Size(189, 26)
        CalcMargin.TabIndex = 98
        ' LblMargin
        LblMargin.Location = New Point(19, 540)
        LblMargin.Margin = New Padding(4, 5, 4, 5)
        LblMargin.Name = "LblMargin"
        LblMargin.Size = New Size(69, 19)
        LblMargin.TabIndex = 97
        LblMargin.Text = "LblMargin"
        ' LabelControl1
        LabelControl1.Location = New Point(354, 556)
        LabelControl1.Margin = New Padding(4, 5, 4, 5)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(0, 19)
        LabelControl1.TabIndex = 94
        ' TxtTotalFaceValue
        TxtTotalFaceValue.Location = New Point(156, 168)
        TxtTotalFaceValue.Margin = New Padding(4, 5, 4, 5)
        TxtTotalFaceValue.Name = "TxtTotalFaceValue"
        TxtTotalFaceValue.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        TxtTotalFaceValue.Properties.Appearance.Options.UseBackColor = True
        TxtTotalFaceValue.Size = New Size(189, 26)
        ToolTipTitleItem2.Text = "Total Face Value"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Allow to key in Numeric + Alphabet (k,K,m,M,b,B)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        TxtTotalFaceValue.SuperTip = SuperToolTip2
        TxtTotalFaceValue.TabIndex = 4
        ' TextProceed
        TextProceed.Location = New Point(156, 886)
        TextProceed.Margin = New Padding(4, 5, 4, 5)
        TextProceed.Name = "TextProceed"
        TextProceed.Properties.AllowFocused = False
        TextProceed.Properties.DisplayFormat.FormatString = "{0:n}"
        TextProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        TextProceed.Properties.ReadOnly = True
        TextProceed.Size = New Size(189, 26)
        TextProceed.TabIndex = 93
        ' LabelProceed
        LabelProceed.Location = New Point(20, 889)
        LabelProceed.Margin = New Padding(4, 5, 4, 5)
        LabelProceed.Name = "LabelProceed"
        LabelProceed.Size = New Size(93, 19)
        LabelProceed.TabIndex = 92
        LabelProceed.Text = "LabelProceed"
        ' TxtBNDType
        TxtBNDType.Location = New Point(155, 1230)
        TxtBNDType.Margin = New Padding(4, 5, 4, 5)
        TxtBNDType.Name = "TxtBNDType"
        TxtBNDType.Properties.AllowFocused = False
        TxtBNDType.Properties.ReadOnly = True
        TxtBNDType.Size = New Size(232, 26)
        TxtBNDType.TabIndex = 91
        ' LblBNDType
        LblBNDType.Location = New Point(18, 1233)
        LblBNDType.Margin = New Padding(4, 5, 4, 5)
        LblBNDType.Name = "LblBNDType"
        LblBNDType.Size = New Size(87, 19)
        LblBNDType.TabIndex = 90
        LblBNDType.Text = "LblBNDType"
        ' TxtSpread
        TxtSpread.Location = New Point(156, 961)
        TxtSpread.Margin = New Padding(4, 5, 4, 5)
        TxtSpread.Name = "TxtSpread"
        TxtSpread.Properties.AllowFocused = False
        TxtSpread.Properties.Appearance.BackColor = Color.FromArgb(CByte(245), CByte(245), CByte(247))
        TxtSpread.Properties.Appearance.Options.UseBackColor = True
        TxtSpread.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        TxtSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        TxtSpread.Properties.ReadOnly = True
        TxtSpread.Size = New Size(189, 26)
        TxtSpread.TabIndex = 88
        ' CalcCoupon
        CalcCoupon.EnterMoveNextControl = True
        CalcCoupon.Location = New Point(156, 809)
        CalcCoupon.Margin = New Padding(4, 5, 4, 5)
        CalcCoupon.Name = "CalcCoupon"
        CalcCoupon.Properties.Appearance.BackColor = Color.FromArgb(CByte(235), CByte(236), CByte(239))
        CalcCoupon.Properties.Appearance.Options.UseBackColor = True
        CalcCoupon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcCoupon.Properties.DisplayFormat.FormatString = "{0:#.####%}"
        CalcCoupon.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcCoupon.Properties.Mask.EditMask = "p6"
        CalcCoupon.Properties.MaxLength = 8
        CalcCoupon.Properties.NullText = "0"
        CalcCoupon.Properties.Precision = 8
        CalcCoupon.Properties.ReadOnly = True
        CalcCoupon.Size = New Size(189, 26)
        CalcCoupon.TabIndex = 87
        ' LblSpread
        LblSpread.Location = New Point(20, 964)
        LblSpread.Margin = New Padding(4, 5, 4, 5)
        LblSpread.Name = "LblSpread"
        LblSpread.Size = New Size(70, 19)
        LblSpread.TabIndex = 89
        LblSpread.Text = "LblSpread"
        ' TxtDealerName
        TxtDealerName.Location = New Point(156, 380)
        TxtDealerName.Margin = New Padding(4, 5, 4, 5)
        TxtDealerName.Name = "TxtDealerName"
        TxtDealerName.Size = New Size(232, 26)
        TxtDealerName.TabIndex = 8
        ' LblDealerName
        LblDealerName.Location = New Point(18, 383)
        LblDealerName.Margin = New Padding(4, 5, 4, 5)
        LblDealerName.Name = "LblDealerName"
        LblDealerName.Size = New Size(107, 19)
        LblDealerName.TabIndex = 86
        LblDealerName.Text = "LblDealerName"
        ' chkCrossTrade
        chkCrossTrade.Location = New Point(232, 48)
        chkCrossTrade.Margin = New Padding(4, 5, 4, 5)
        chkCrossTrade.Name = "chkCrossTrade"
        chkCrossTrade.Properties.Caption = "CrossTrade"
        chkCrossTrade.Size = New Size(124, 25)
        chkCrossTrade.TabIndex = 83
        ' dtpAccDate
        dtpAccDate.EditValue = Nothing
        dtpAccDate.EnterMoveNextControl = True
        dtpAccDate.Location = New Point(156, 249)
        dtpAccDate.Margin = New Padding(4, 5, 4, 5)
        dtpAccDate.Name = "dtpAccDate"
        dtpAccDate.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpAccDate.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        dtpAccDate.Size = New Size(189, 26)
        dtpAccDate.TabIndex = 78
        ' LblAccountingDate
        LblAccountingDate.Location = New Point(21, 258)
        LblAccountingDate.Margin = New Padding(4, 5, 4, 5)
        LblAccountingDate.Name = "LblAccountingDate"
        LblAccountingDate.Size = New Size(132, 19)
        LblAccountingDate.TabIndex = 79
        LblAccountingDate.Text = "LblAccountingDate"
        ' picBuySell
        picBuySell.Image = My.Resources.Resources.Fendaren_Char_Buy
        picBuySell.Location = New Point(366, 30)
        picBuySell.Margin = New Padding(4, 5, 4, 5)
        picBuySell.Name = "picBuySell"
        picBuySell.Size = New Size(112, 109)
        picBuySell.TabIndex = 77
        picBuySell.TabStop = False
        ' txtSettCurr
        txtSettCurr.Location = New Point(156, 1192)
        txtSettCurr.Margin = New Padding(4, 5, 4, 5)
        txtSettCurr.Name = "txtSettCurr"
        txtSettCurr.Properties.AllowFocused = False
        txtSettCurr.Properties.ReadOnly = True
        txtSettCurr.Size = New Size(189, 26)
        txtSettCurr.TabIndex = 61
        ' LblSettCurrency
        LblSettCurrency.Location = New Point(19, 1199)
        LblSettCurrency.Margin = New Padding(4, 5, 4, 5)
        LblSettCurrency.Name = "LblSettCurrency"
        LblSettCurrency.Size = New Size(111, 19)
        LblSettCurrency.TabIndex = 60
        LblSettCurrency.Text = "LblSettCurrency"
        ' cmbLongTerm
        cmbLongTerm.Enabled = False
        cmbLongTerm.Location = New Point(155, 1156)
        cmbLongTerm.Margin = New Padding(4, 5, 4, 5)
        cmbLongTerm.Name = "cmbLongTerm"
        cmbLongTerm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbLongTerm.Properties.Items.AddRange(New Object() {"False", "True"})
        cmbLongTerm.Properties.ReadOnly = True
        cmbLongTerm.Size = New Size(150, 26)
        cmbLongTerm.TabIndex = 59
        ' LblLongTerm
        LblLongTerm.Location = New Point(19, 1156)
        LblLongTerm.Margin = New Padding(4, 5, 4, 5)
        LblLongTerm.Name = "LblLongTerm"
        LblLongTerm.Size = New Size(94, 19)
        LblLongTerm.TabIndex = 57
        LblLongTerm.Text = "LblLongTerm"
        ' txtFrequency
        txtFrequency.Location = New Point(156, 1075)
        txtFrequency.Margin = New Padding(4, 5, 4, 5)
        txtFrequency.Name = "txtFrequency"
        txtFrequency.Properties.AllowFocused = False
        txtFrequency.Properties.ReadOnly = True
        txtFrequency.Size = New Size(189, 26)
        txtFrequency.TabIndex = 56
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "Frequency cannot be 0"
        ConditionValidationRule2.Value1 = CShort(0)
        dvpBond.SetValidationRule(txtFrequency, ConditionValidationRule2)
        ' LblFrequency
        LblFrequency.Location = New Point(19, 1078)
        LblFrequency.Margin = New Padding(4, 5, 4, 5)
        LblFrequency.Name = "LblFrequency"
        LblFrequency.Size = New Size(93, 19)
        LblFrequency.TabIndex = 55
        LblFrequency.Text = "LblFrequency"
        ' grpCalculation
        grpCalculation.Controls.Add(calcPriceCalc)
        grpCalculation.Controls.Add(calcYieldcalc)
        grpCalculation.Controls.Add(LblYield)
        grpCalculation.Controls.Add(LblPrice)
        grpCalculation.Location = New Point(19, 416)
        grpCalculation.Margin = New Padding(4, 5, 4, 5)
        grpCalculation.Name = "grpCalculation"
        grpCalculation.Size = New Size(368, 114)
        grpCalculation.TabIndex = 54
        grpCalculation.Text = "Calculation"
        ' calcPriceCalc
        calcPriceCalc.EnterMoveNextControl = True
        calcPriceCalc.Location = New Point(147, 44)
        calcPriceCalc.Margin = New Padding(4, 5, 4, 5)
        calcPriceCalc.Name = "calcPriceCalc"
        calcPriceCalc.Properties.Appearance.BackColor = Color.White
        calcPriceCalc.Properties.Appearance.Options.UseBackColor = True
        calcPriceCalc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcPriceCalc.Properties.DisplayFormat.FormatString = "f8"
        calcPriceCalc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcPriceCalc.Properties.MaxLength = 20
        calcPriceCalc.Properties.Precision = 8
        calcPriceCalc.Size = New Size(189, 26)
        ToolTipTitleItem3.Text = "Bond Price"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Key in Price and let system calculate Bond Yield (Yield will be display at the ca" &
    "lculation box below)" & vbCrLf & "(ignore this if you wish to key in yourself)"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        calcPriceCalc.SuperTip = SuperToolTip3
        calcPriceCalc.TabIndex = 9
        ' calcYieldcalc
        calcYieldcalc.Location = New Point(147, 81)
        calcYieldcalc.Margin = New Padding(4, 5, 4, 5)
        calcYieldcalc.Name = "calcYieldcalc"
        calcYieldcalc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcYieldcalc.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        calcYieldcalc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcYieldcalc.Properties.Mask.EditMask = "p6"
        calcYieldcalc.Properties.MaxLength = 9
        calcYieldcalc.Properties.Precision = 8
        calcYieldcalc.Size = New Size(189, 26)
        ToolTipTitleItem4.Text = "Bond Yield"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Key in Yield and let system calculate Bond Price (Price will be display at the abo" &
    "ve calculation box)"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "(ignore this if you wish to key in yourself)"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        calcYieldcalc.SuperTip = SuperToolTip4
        calcYieldcalc.TabIndex = 10
        calcYieldcalc.TabStop = False
        ' LblYield
        LblYield.Location = New Point(11, 84)
        LblYield.Margin = New Padding(4, 5, 4, 5)
        LblYield.Name = "LblYield"
        LblYield.Size = New Size(56, 19)
        LblYield.TabIndex = 15
        LblYield.Text = "LblYield"
        ' LblPrice
        LblPrice.Location = New Point(12, 48)
        LblPrice.Margin = New Padding(4, 5, 4, 5)
        LblPrice.Name = "LblPrice"
        LblPrice.Size = New Size(55, 19)
        LblPrice.TabIndex = 13
        LblPrice.Text = "LblPrice"
        ' calcAccInt
        calcAccInt.EnterMoveNextControl = True
        calcAccInt.Location = New Point(156, 691)
        calcAccInt.Margin = New Padding(4, 5, 4, 5)
        calcAccInt.Name = "calcAccInt"
        calcAccInt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        calcAccInt.Properties.Appearance.Options.UseBackColor = True
        calcAccInt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        calcAccInt.Properties.DisplayFormat.FormatString = "{0:n}"
        calcAccInt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        calcAccInt.Size = New Size(189, 26)
        calcAccInt.TabIndex = 13
        ' txtExcelBasis
        txtExcelBasis.Location = New Point(155, 1035)
        txtExcelBasis.Margin = New Padding(4, 5, 4, 5)
        txtExcelBasis.Name = "txtExcelBasis"
        txtExcelBasis.Properties.AllowFocused = False
        txtExcelBasis.Properties.ReadOnly = True
        txtExcelBasis.Size = New Size(189, 26)
        txtExcelBasis.TabIndex = 49
        ' LblExcelBasis
        LblExcelBasis.Location = New Point(20, 1038)
        LblExcelBasis.Margin = New Padding(4, 5, 4, 5)
        LblExcelBasis.Name = "LblExcelBasis"
        LblExcelBasis.Size = New Size(92, 19)
        LblExcelBasis.TabIndex = 48
        LblExcelBasis.Text = "LblExcelBasis"
        ' btnBondSave
        btnBondSave.AccessibleRole = AccessibleRole.None
        btnBondSave.Dock = DockStyle.Right
        btnBondSave.ImageOptions.Image = My.Resources.Resources.Save
        btnBondSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnBondSave.Location = New Point(1152, 2)
        btnBondSave.Margin = New Padding(4, 5, 4, 5)
        btnBondSave.Name = "btnBondSave"
        btnBondSave.Size = New Size(134, 94)
        ToolTipTitleItem6.Text = "Save Transactions"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to save the transactions shown in the grid."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        btnBondSave.SuperTip = SuperToolTip5
        btnBondSave.TabIndex = 24
        btnBondSave.Text = "btnBondSave"
        btnBondSave.ToolTip = "Click to show the Unsettle transactions"
        ' GcBondTransaction
        GcBondTransaction.Controls.Add(PanelControl2)
        GcBondTransaction.Controls.Add(lbltext)
        GcBondTransaction.Dock = DockStyle.Top
        GcBondTransaction.Location = New Point(512, 0)
        GcBondTransaction.Margin = New Padding(4, 5, 4, 5)
        GcBondTransaction.Name = "GcBondTransaction"
        GcBondTransaction.Size = New Size(1292, 166)
        GcBondTransaction.TabIndex = 51
        GcBondTransaction.Text = "GcBondTransaction"
        ' PanelControl2
        PanelControl2.Controls.Add(PicRefresh)
        PanelControl2.Controls.Add(BtnIncreaseLimit)
        PanelControl2.Controls.Add(BtnProRateFill)
        PanelControl2.Controls.Add(btnReset)
        PanelControl2.Controls.Add(btnBndOrder)
        PanelControl2.Controls.Add(btnPrint)
        PanelControl2.Controls.Add(btnBreachLimit)
        PanelControl2.Controls.Add(btnBondSave)
        PanelControl2.Controls.Add(btnUploadedTrn)
        PanelControl2.Controls.Add(btnListHolding)
        PanelControl2.Dock = DockStyle.Top
        PanelControl2.Location = New Point(2, 34)
        PanelControl2.Margin = New Padding(4, 5, 4, 5)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New Size(1288, 98)
        PanelControl2.TabIndex = 54
        ' PicRefresh
        PicRefresh.Cursor = Cursors.Default
        PicRefresh.Dock = DockStyle.Left
        PicRefresh.EditValue = My.Resources.Resources.Refresh
        PicRefresh.Location = New Point(956, 2)
        PicRefresh.Margin = New Padding(4, 5, 4, 5)
        PicRefresh.Name = "PicRefresh"
        PicRefresh.Size = New Size(56, 94)
        PicRefresh.TabIndex = 108
        ' BtnIncreaseLimit
        BtnIncreaseLimit.AccessibleRole = AccessibleRole.None
        BtnIncreaseLimit.Dock = DockStyle.Left
        BtnIncreaseLimit.ImageOptions.Image = CType(resources.GetObject("BtnIncreaseLimit.ImageOptions.Image"), Image)
        BtnIncreaseLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        BtnIncreaseLimit.Location = New Point(806, 2)
        BtnIncreaseLimit.Margin = New Padding(4, 5, 4, 5)
        BtnIncreaseLimit.Name = "BtnIncreaseLimit"
        BtnIncreaseLimit.Size = New Size(150, 94)
        BtnIncreaseLimit.TabIndex = 107
        BtnIncreaseLimit.Text = "BtnIncreaseLimit"
        BtnIncreaseLimit.Visible = False
        ' BtnProRateFill
        BtnProRateFill.Dock = DockStyle.Left
        BtnProRateFill.ImageOptions.Image = My.Resources.Resources.BondEntryScreen
        BtnProRateFill.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        BtnProRateFill.Location = New Point(672, 2)
        BtnProRateFill.Margin = New Padding(4, 5, 4, 5)
        BtnProRateFill.Name = "BtnProRateFill"
        BtnProRateFill.Size = New Size(134, 94)
        ToolTipTitleItem7.Text = "Printing"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to print the transactions"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        BtnProRateFill.SuperTip = SuperToolTip6
        BtnProRateFill.TabIndex = 26
        BtnProRateFill.TabStop = False
        BtnProRateFill.Text = "BtnProRateFill"
        BtnProRateFill.Visible = False
        ' btnReset
        btnReset.Dock = DockStyle.Right
        btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnReset.Location = New Point(1011, 2)
        btnReset.Margin = New Padding(4, 5, 4, 5)
        btnReset.Name = "btnReset"
        btnReset.Size = New Size(141, 94)
        btnReset.TabIndex = 25
        btnReset.Text = "btnReset"
        btnReset.ToolTip = "Click here to Reset"
        ' btnBndOrder
        btnBndOrder.Dock = DockStyle.Left
        btnBndOrder.ImageOptions.Image = My.Resources.Resources.BondOrder
        btnBndOrder.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnBndOrder.Location = New Point(538, 2)
        btnBndOrder.Margin = New Padding(4, 5, 4, 5)
        btnBndOrder.Name = "btnBndOrder"
        btnBndOrder.Size = New Size(134, 94)
        ToolTipTitleItem8.Text = "Printing"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to print the transactions"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        btnBndOrder.SuperTip = SuperToolTip7
        btnBndOrder.TabIndex = 22
        btnBndOrder.TabStop = False
        btnBndOrder.Text = "btnBndOrder"
        btnBndOrder.Visible = False
        ' btnPrint
        btnPrint.Dock = DockStyle.Left
        btnPrint.ImageOptions.Image = My.Resources.Resources.Print
        btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnPrint.Location = New Point(404, 2)
        btnPrint.Margin = New Padding(4, 5, 4, 5)
        btnPrint.Name = "btnPrint"
        btnPrint.Size = New Size(134, 94)
        ToolTipTitleItem9.Text = "Printing"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click to print the transactions"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        btnPrint.SuperTip = SuperToolTip8
        btnPrint.TabIndex = 21
        btnPrint.TabStop = False
        btnPrint.Text = "btnPrint"
        ' btnBreachLimit
        btnBreachLimit.Dock = DockStyle.Left
        btnBreachLimit.ImageOptions.Image = My.Resources.Resources.Alert
        btnBreachLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnBreachLimit.Location = New Point(270, 2)
        btnBreachLimit.Margin = New Padding(4, 5, 4, 5)
        btnBreachLimit.Name = "btnBreachLimit"
        btnBreachLimit.Size = New Size(134, 94)
        ToolTipTitleItem10.Text = "Breaches Transactions"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click To View The Breaches transactions detail to confirm or cancel the transactio" &
    "ns"
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        btnBreachLimit.SuperTip = SuperToolTip9
        btnBreachLimit.TabIndex = 20
        btnBreachLimit.TabStop = False
        btnBreachLimit.Text = "btnBreachLimit"
        ' btnUploadedTrn
        btnUploadedTrn.Dock = DockStyle.Left
        btnUploadedTrn.ImageOptions.Image = My.Resources.Resources.Download
        btnUploadedTrn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnUploadedTrn.Location = New Point(136, 2)
        btnUploadedTrn.Margin = New Padding(4, 5, 4, 5)
        btnUploadedTrn.Name = "btnUploadedTrn"
        btnUploadedTrn.Size = New Size(134, 94)
        ToolTipTitleItem11.Text = "Uploaded Transactions"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click here to view the uploaded transactions and select the transaction you wish " &
    "to edit."
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        btnUploadedTrn.SuperTip = SuperToolTip10
        btnUploadedTrn.TabIndex = 19
        btnUploadedTrn.Text = "btnUploadedTrn"
        ' btnListHolding
        btnListHolding.AccessibleRole = AccessibleRole.None
        btnListHolding.Dock = DockStyle.Left
        btnListHolding.ImageOptions.Image = My.Resources.Resources.List
        btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        btnListHolding.Location = New Point(2, 2)
        btnListHolding.Margin = New Padding(4, 5, 4, 5)
        btnListHolding.Name = "btnListHolding"
        btnListHolding.Size = New Size(134, 94)
        ToolTipTitleItem12.Text = "Holding Listing"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to show all the Fund hold this stock"
        SuperToolTip11.Items.Add(ToolTipTitleItem12)
        SuperToolTip11.Items.Add(ToolTipItem11)
        btnListHolding.SuperTip = SuperToolTip11
        btnListHolding.TabIndex = 18
        btnListHolding.Text = "btnListHolding"
        ' lbltext
        lbltext.Appearance.Font = New Font("Tahoma", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lbltext.Appearance.Options.UseFont = True
        lbltext.Location = New Point(9, 144)
        lbltext.Margin = New Padding(4, 5, 4, 5)
        lbltext.Name = "lbltext"
        lbltext.Size = New Size(37, 17)
        lbltext.TabIndex = 51
        lbltext.Text = "lbltext"
        ' PanelControl1
        PanelControl1.Controls.Add(gcBondPurchase)
        PanelControl1.Controls.Add(PanelControl3)
        PanelControl1.Dock = DockStyle.Fill
        PanelControl1.Location = New Point(512, 166)
        PanelControl1.Margin = New Padding(4, 5, 4, 5)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(1292, 1108)
        PanelControl1.TabIndex = 52
        ' PanelControl3
        PanelControl3.Controls.Add(MmEditRemark)
        PanelControl3.Controls.Add(PanelControl4)
        PanelControl3.Dock = DockStyle.Top
        PanelControl3.Location = New Point(2, 2)
        PanelControl3.Margin = New Padding(4, 5, 4, 5)
        PanelControl3.Name = "PanelControl3"
        PanelControl3.Size = New Size(1288, 67)
        PanelControl3.TabIndex = 83
        ' MmEditRemark
        MmEditRemark.Dock = DockStyle.Fill
        MmEditRemark.Location = New Point(148, 2)
        MmEditRemark.Margin = New Padding(4, 3, 4, 3)
        MmEditRemark.Name = "MmEditRemark"
        MmEditRemark.Properties.Appearance.Font = New Font("Tahoma", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        MmEditRemark.Properties.Appearance.Options.UseFont = True
        MmEditRemark.Size = New Size(1138, 63)
        MmEditRemark.TabIndex = 16
        ' PanelControl4
        PanelControl4.Controls.Add(LabelControlRemark)
        PanelControl4.Dock = DockStyle.Left
        PanelControl4.Location = New Point(2, 2)
        PanelControl4.Margin = New Padding(4, 5, 4, 5)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New Size(146, 63)
        PanelControl4.TabIndex = 82
        ' LabelControlRemark
        LabelControlRemark.Location = New Point(27, 28)
        LabelControlRemark.Margin = New Padding(4, 5, 4, 5)
        LabelControlRemark.Name = "LabelControlRemark"
        LabelControlRemark.Size = New Size(144, 19)
        LabelControlRemark.TabIndex = 81
        LabelControlRemark.Text = "LabelControlRemark"
        ' LinkPrintApproval
        LinkPrintApproval.Component = gcBondPurchase
        LinkPrintApproval.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        LinkPrintApproval.PrintingSystemBase = PrintingSystem1
        ' gccAutoIncWithdrawal
        gccAutoIncWithdrawal.Caption = "gccAutoIncWithdrawal"
        gccAutoIncWithdrawal.ColumnEdit = cmbAutoIncWithdrawal
        gccAutoIncWithdrawal.FieldName = "AutoIncomeWithdrawal"
        gccAutoIncWithdrawal.MinWidth = 30
        gccAutoIncWithdrawal.Name = "gccAutoIncWithdrawal"
        gccAutoIncWithdrawal.Visible = True
        gccAutoIncWithdrawal.VisibleIndex = 16
        gccAutoIncWithdrawal.Width = 112
        ' RepositoryItemComboBox1
        RepositoryItemComboBox1.AutoHeight = False
        RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        ' cmbAutoIncWithdrawal
        cmbAutoIncWithdrawal.AutoHeight = False
        cmbAutoIncWithdrawal.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbAutoIncWithdrawal.Name = "cmbAutoIncWithdrawal"
        ' gcEditAutoIncWithdrawal
        gcEditAutoIncWithdrawal.Caption = "GridColumn1"
        gcEditAutoIncWithdrawal.ColumnEdit = cmbAutoIncWithdrawal
        gcEditAutoIncWithdrawal.FieldName = "AutoIncomeWithdrawal"
        gcEditAutoIncWithdrawal.MinWidth = 30
        gcEditAutoIncWithdrawal.Name = "gcEditAutoIncWithdrawal"
        gcEditAutoIncWithdrawal.Visible = True
        gcEditAutoIncWithdrawal.VisibleIndex = 16
        gcEditAutoIncWithdrawal.Width = 112
        ' UcRBBondTransactionRetailnWS
        AutoScaleDimensions = New SizeF(9F, 19F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(PanelControl1)
        Controls.Add(GcBondTransaction)
        Controls.Add(LabelControl17)
        Controls.Add(XtraScrollableControl1)
        Margin = New Padding(4, 5, 4, 5)
        Name = "UcRBBondTransactionRetailnWS"
        Size = New Size(1804, 1274)
        CType(RepositoryItemCalcEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(gcBondPurchaseView, ComponentModel.ISupportInitialize).EndInit()
        CType(gccCmbFundCode, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbInvType, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcBuyUnit, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcPricetoClient, ComponentModel.ISupportInitialize).EndInit()
        CType(RCalcEditYieldtoClient, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit2, ComponentModel.ISupportInitialize).EndInit()
        CType(gcBondPurchase, ComponentModel.ISupportInitialize).EndInit()
        CType(gcBondSellView, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcSellUnit, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcSellPtoClient, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcEditSellCYield, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit3, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCalcEdit4, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcEditUnit, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemCheckEdit1, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcEditCYield, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcEditPtoClient, ComponentModel.ISupportInitialize).EndInit()
        CType(cboInvType, ComponentModel.ISupportInitialize).EndInit()
        CType(cboSellInvType, ComponentModel.ISupportInitialize).EndInit()
        CType(cboEditInvType, ComponentModel.ISupportInitialize).EndInit()
        CType(gcBondEditView, ComponentModel.ISupportInitialize).EndInit()
        CType(dtSysDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtSysDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcPrice.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcBuyYield.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpValueDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpValueDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpDealDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpDealDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpLCD.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpLCD.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpNCD.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpNCD.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpMaturityDt.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpMaturityDt.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTranMethod.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtCapitalValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbBndStock.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbCounterParty.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CmbBndTranMode.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcTtlFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        XtraScrollableControl1.ResumeLayout(False)
        CType(GcBondDetails, ComponentModel.ISupportInitialize).EndInit()
        GcBondDetails.ResumeLayout(False)
        GcBondDetails.PerformLayout()
        CType(txtWSCapitalValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TextWSProfit.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcMarginYield.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcMargin.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TxtTotalFaceValue.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TextProceed.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TxtBNDType.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TxtSpread.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCoupon.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(TxtDealerName.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkCrossTrade.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpAccDate.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(dtpAccDate.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(picBuySell, ComponentModel.ISupportInitialize).EndInit()
        CType(txtSettCurr.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbLongTerm.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtFrequency.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(grpCalculation, ComponentModel.ISupportInitialize).EndInit()
        grpCalculation.ResumeLayout(False)
        grpCalculation.PerformLayout()
        CType(calcPriceCalc.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcYieldcalc.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(calcAccInt.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(txtExcelBasis.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GcBondTransaction, ComponentModel.ISupportInitialize).EndInit()
        GcBondTransaction.ResumeLayout(False)
        GcBondTransaction.PerformLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(PicRefresh.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(PanelControl3, ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(MmEditRemark.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl4, ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        PanelControl4.PerformLayout()
        CType(PrintingSystem1, ComponentModel.ISupportInitialize).EndInit()
        CType(dvpBond, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(cmbAutoIncWithdrawal, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
