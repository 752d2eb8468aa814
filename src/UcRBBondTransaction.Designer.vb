Imports DevExpress.XtraEditors.Repository

Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor. 
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(UcRBBondTransaction))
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
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcBondPurchaseView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccInvType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbInvType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAllocatedUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcBuyUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcPricetoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RCalcEditYieldtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccSCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccColWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcBondPurchase = New DevExpress.XtraGrid.GridControl()
        Me.gcBondSellView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSellFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellInvtType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellAlloUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcSellUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcSellPurchaseYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcSellPtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcSellYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcEditSellCYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcSellWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellAdj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CalcEditUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CalcEditCYield = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CalcEditPtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.cboInvType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.cboSellInvType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.cboEditInvType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.gcBondEditView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcEditFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditTranMode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditInvType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditUnitFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditMV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEditAdj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEditVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEditLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEditExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LblSystemDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtSysDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblCleanPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblFinalYield = New DevExpress.XtraEditors.LabelControl()
        Me.CalcBuyYield = New DevExpress.XtraEditors.CalcEdit()
        Me.LblCoupon = New DevExpress.XtraEditors.LabelControl()
        Me.LblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDealDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDealDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblLCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDt = New DevExpress.XtraEditors.DateEdit()
        Me.LblTranMethod = New DevExpress.XtraEditors.LabelControl()
        Me.txtTranMethod = New DevExpress.XtraEditors.TextEdit()
        Me.LblCapitalValue = New DevExpress.XtraEditors.LabelControl()
        Me.txtCapitalValue = New DevExpress.XtraEditors.TextEdit()
        Me.LblAccrInterest = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBndStock = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBndTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTtlFaceValue = New DevExpress.XtraEditors.LabelControl()
        Me.calcTtlFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GcBondDetails = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTotalFaceValue = New DevExpress.XtraEditors.TextEdit()
        Me.TextProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelProceed = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBNDType = New DevExpress.XtraEditors.TextEdit()
        Me.LblBNDType = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSpread = New DevExpress.XtraEditors.TextEdit()
        Me.CalcCoupon = New DevExpress.XtraEditors.CalcEdit()
        Me.LblSpread = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDealerName = New DevExpress.XtraEditors.TextEdit()
        Me.LblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.chkCrossTrade = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.txtSettCurr = New DevExpress.XtraEditors.TextEdit()
        Me.LblSettCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLongTerm = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblLongTerm = New DevExpress.XtraEditors.LabelControl()
        Me.txtFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.LblFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.grpCalculation = New DevExpress.XtraEditors.GroupControl()
        Me.calcPriceCalc = New DevExpress.XtraEditors.CalcEdit()
        Me.calcYieldcalc = New DevExpress.XtraEditors.CalcEdit()
        Me.LblYield = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.calcAccInt = New DevExpress.XtraEditors.CalcEdit()
        Me.txtExcelBasis = New DevExpress.XtraEditors.TextEdit()
        Me.LblExcelBasis = New DevExpress.XtraEditors.LabelControl()
        Me.btnBondSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GcBondTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PicRefresh = New DevExpress.XtraEditors.PictureEdit()
        Me.BtnIncreaseLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnProRateFill = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBndOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBreachLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUploadedTrn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.lbltext = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.MmEditRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControlRemark = New DevExpress.XtraEditors.LabelControl()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.LinkPrintApproval = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.dvpBond = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondPurchaseView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInvType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPricetoClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RCalcEditYieldtoClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondSellView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSellUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSellPtoClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditSellCYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditCYield, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditPtoClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSellInvType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEditInvType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondEditView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSysDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSysDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBuyYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTranMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCapitalValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBndStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBndTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTtlFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GcBondDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcBondDetails.SuspendLayout()
        CType(Me.TxtTotalFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBNDType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpread.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCoupon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDealerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrossTrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLongTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCalculation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCalculation.SuspendLayout()
        CType(Me.calcPriceCalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcYieldcalc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcAccInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcBondTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcBondTransaction.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PicRefresh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.MmEditRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gcBondPurchaseView
        '
        Me.gcBondPurchaseView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBondPurchaseView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBondPurchaseView.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gcBondPurchaseView.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcBondPurchaseView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gcBondPurchaseView.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gcBondPurchaseView.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gcBondPurchaseView.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcBondPurchaseView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gcBondPurchaseView.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gcBondPurchaseView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.gcBondPurchaseView.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcBondPurchaseView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.gcBondPurchaseView.AppearancePrint.Preview.Options.UseFont = True
        Me.gcBondPurchaseView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gcBondPurchaseView.AppearancePrint.Row.BackColor2 = System.Drawing.Color.White
        Me.gcBondPurchaseView.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcBondPurchaseView.AppearancePrint.Row.Options.UseBackColor = True
        Me.gcBondPurchaseView.AppearancePrint.Row.Options.UseFont = True
        Me.gcBondPurchaseView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.gcBondPurchaseView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccInvType, Me.gccHolding, Me.gccAllocatedUnit, Me.gccPricetoClient, Me.gccYieldtoClient, Me.gccSCProceed, Me.gccMarketValue, Me.gccAccInt, Me.gccOtherFees, Me.gccAdjustment, Me.gccColWSProfit, Me.gccNAV, Me.gccVeto, Me.gccLimit, Me.gccLimitChk, Me.gccExchgRate})
        Me.gcBondPurchaseView.DetailHeight = 673
        Me.gcBondPurchaseView.GridControl = Me.gcBondPurchase
        Me.gcBondPurchaseView.IndicatorWidth = 60
        Me.gcBondPurchaseView.Name = "gcBondPurchaseView"
        Me.gcBondPurchaseView.NewItemRowText = "Press insert button to insert new row"
        Me.gcBondPurchaseView.OptionsCustomization.AllowGroup = False
        Me.gcBondPurchaseView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondPurchaseView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcBondPurchaseView.OptionsView.ColumnAutoWidth = False
        Me.gcBondPurchaseView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcBondPurchaseView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBondPurchaseView.OptionsView.ShowFooter = True
        Me.gcBondPurchaseView.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.AppearanceCell.Options.UseForeColor = True
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.ColumnEdit = Me.gccCmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 40
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.ToolTip = "Choose a Fund Code from the drop down list"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 194
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbFundCode.DisplayMember = "FundName"
        Me.gccCmbFundCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(460, 154)
        Me.gccCmbFundCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.gccCmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.gccCmbFundCode.ValueMember = "qFundCode"
        '
        'gccInvType
        '
        Me.gccInvType.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccInvType.AppearanceCell.Options.UseForeColor = True
        Me.gccInvType.Caption = "gccInvType"
        Me.gccInvType.ColumnEdit = Me.cmbInvType
        Me.gccInvType.FieldName = "qInvType"
        Me.gccInvType.MinWidth = 40
        Me.gccInvType.Name = "gccInvType"
        Me.gccInvType.Visible = True
        Me.gccInvType.VisibleIndex = 1
        Me.gccInvType.Width = 150
        '
        'cmbInvType
        '
        Me.cmbInvType.AutoHeight = False
        Me.cmbInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbInvType.Name = "cmbInvType"
        '
        'gccHolding
        '
        Me.gccHolding.Caption = "gccHolding"
        Me.gccHolding.DisplayFormat.FormatString = "{0:n}"
        Me.gccHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHolding.FieldName = "UnitFaceValue"
        Me.gccHolding.MinWidth = 40
        Me.gccHolding.Name = "gccHolding"
        Me.gccHolding.OptionsColumn.AllowEdit = False
        Me.gccHolding.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccHolding.Visible = True
        Me.gccHolding.VisibleIndex = 2
        Me.gccHolding.Width = 126
        '
        'gccAllocatedUnit
        '
        Me.gccAllocatedUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAllocatedUnit.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccAllocatedUnit.AppearanceCell.Options.UseBackColor = True
        Me.gccAllocatedUnit.AppearanceCell.Options.UseForeColor = True
        Me.gccAllocatedUnit.Caption = "gccAllocatedUnit"
        Me.gccAllocatedUnit.ColumnEdit = Me.CalcBuyUnit
        Me.gccAllocatedUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gccAllocatedUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAllocatedUnit.FieldName = "AllocateUnit"
        Me.gccAllocatedUnit.MinWidth = 40
        Me.gccAllocatedUnit.Name = "gccAllocatedUnit"
        Me.gccAllocatedUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccAllocatedUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n} ", "1")})
        Me.gccAllocatedUnit.ToolTip = "Key in the Unit for this transaction"
        Me.gccAllocatedUnit.Visible = True
        Me.gccAllocatedUnit.VisibleIndex = 3
        Me.gccAllocatedUnit.Width = 196
        '
        'CalcBuyUnit
        '
        Me.CalcBuyUnit.AutoHeight = False
        Me.CalcBuyUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcBuyUnit.Name = "CalcBuyUnit"
        '
        'gccPricetoClient
        '
        Me.gccPricetoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPricetoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccPricetoClient.AppearanceCell.Options.UseBackColor = True
        Me.gccPricetoClient.AppearanceCell.Options.UseForeColor = True
        Me.gccPricetoClient.Caption = "gccPricetoClient"
        Me.gccPricetoClient.ColumnEdit = Me.CalcPricetoClient
        Me.gccPricetoClient.FieldName = "PricetoClient"
        Me.gccPricetoClient.MinWidth = 40
        Me.gccPricetoClient.Name = "gccPricetoClient"
        Me.gccPricetoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPricetoClient.Visible = True
        Me.gccPricetoClient.VisibleIndex = 4
        Me.gccPricetoClient.Width = 204
        '
        'CalcPricetoClient
        '
        Me.CalcPricetoClient.AutoHeight = False
        Me.CalcPricetoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPricetoClient.Mask.EditMask = "f8"
        Me.CalcPricetoClient.Name = "CalcPricetoClient"
        '
        'gccYieldtoClient
        '
        Me.gccYieldtoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccYieldtoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccYieldtoClient.AppearanceCell.Options.UseBackColor = True
        Me.gccYieldtoClient.AppearanceCell.Options.UseForeColor = True
        Me.gccYieldtoClient.Caption = "gccYieldtoClient"
        Me.gccYieldtoClient.ColumnEdit = Me.RCalcEditYieldtoClient
        Me.gccYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        Me.gccYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYieldtoClient.FieldName = "YieldtoClient"
        Me.gccYieldtoClient.MinWidth = 40
        Me.gccYieldtoClient.Name = "gccYieldtoClient"
        Me.gccYieldtoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccYieldtoClient.Visible = True
        Me.gccYieldtoClient.VisibleIndex = 5
        Me.gccYieldtoClient.Width = 186
        '
        'RCalcEditYieldtoClient
        '
        Me.RCalcEditYieldtoClient.AutoHeight = False
        Me.RCalcEditYieldtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RCalcEditYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        Me.RCalcEditYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RCalcEditYieldtoClient.Mask.EditMask = "p6"
        Me.RCalcEditYieldtoClient.MaxLength = 8
        Me.RCalcEditYieldtoClient.Name = "RCalcEditYieldtoClient"
        Me.RCalcEditYieldtoClient.NullText = "0"
        '
        'gccSCProceed
        '
        Me.gccSCProceed.Caption = "gccSCProceed"
        Me.gccSCProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccSCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCProceed.FieldName = "Proceed"
        Me.gccSCProceed.MinWidth = 40
        Me.gccSCProceed.Name = "gccSCProceed"
        Me.gccSCProceed.OptionsColumn.AllowEdit = False
        Me.gccSCProceed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSCProceed.OptionsColumn.ReadOnly = True
        Me.gccSCProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", " {0:n}")})
        Me.gccSCProceed.Visible = True
        Me.gccSCProceed.VisibleIndex = 7
        Me.gccSCProceed.Width = 146
        '
        'gccMarketValue
        '
        Me.gccMarketValue.Caption = "gccMarketValue"
        Me.gccMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValue.FieldName = "MarketValue"
        Me.gccMarketValue.MinWidth = 40
        Me.gccMarketValue.Name = "gccMarketValue"
        Me.gccMarketValue.OptionsColumn.AllowEdit = False
        Me.gccMarketValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMarketValue.OptionsColumn.ReadOnly = True
        Me.gccMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        Me.gccMarketValue.Visible = True
        Me.gccMarketValue.VisibleIndex = 8
        Me.gccMarketValue.Width = 172
        '
        'gccAccInt
        '
        Me.gccAccInt.Caption = "gccAccInt"
        Me.gccAccInt.DisplayFormat.FormatString = "{0:n}"
        Me.gccAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccInt.FieldName = "AccruedInt"
        Me.gccAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gccAccInt.MinWidth = 40
        Me.gccAccInt.Name = "gccAccInt"
        Me.gccAccInt.OptionsColumn.AllowEdit = False
        Me.gccAccInt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccAccInt.OptionsColumn.ReadOnly = True
        Me.gccAccInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", " {0:n}")})
        Me.gccAccInt.Visible = True
        Me.gccAccInt.VisibleIndex = 9
        Me.gccAccInt.Width = 188
        '
        'gccOtherFees
        '
        Me.gccOtherFees.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOtherFees.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccOtherFees.AppearanceCell.Options.UseBackColor = True
        Me.gccOtherFees.AppearanceCell.Options.UseForeColor = True
        Me.gccOtherFees.Caption = "gccOtherFees"
        Me.gccOtherFees.DisplayFormat.FormatString = "{0:n}"
        Me.gccOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOtherFees.FieldName = "OtherFees"
        Me.gccOtherFees.MinWidth = 40
        Me.gccOtherFees.Name = "gccOtherFees"
        Me.gccOtherFees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccOtherFees.Visible = True
        Me.gccOtherFees.VisibleIndex = 10
        Me.gccOtherFees.Width = 150
        '
        'gccAdjustment
        '
        Me.gccAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAdjustment.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.gccAdjustment.AppearanceCell.Options.UseForeColor = True
        Me.gccAdjustment.Caption = "gccAdjustment"
        Me.gccAdjustment.DisplayFormat.FormatString = "{0:n}"
        Me.gccAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAdjustment.FieldName = "Adjustment"
        Me.gccAdjustment.MinWidth = 40
        Me.gccAdjustment.Name = "gccAdjustment"
        Me.gccAdjustment.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccAdjustment.ToolTip = "Key in an amount to adjust this transaction"
        Me.gccAdjustment.Visible = True
        Me.gccAdjustment.VisibleIndex = 11
        Me.gccAdjustment.Width = 146
        '
        'gccColWSProfit
        '
        Me.gccColWSProfit.Caption = "gccColWSProfit"
        Me.gccColWSProfit.DisplayFormat.FormatString = "{0:n}"
        Me.gccColWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccColWSProfit.FieldName = "WSProfit"
        Me.gccColWSProfit.MinWidth = 40
        Me.gccColWSProfit.Name = "gccColWSProfit"
        Me.gccColWSProfit.OptionsColumn.AllowEdit = False
        Me.gccColWSProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccColWSProfit.Visible = True
        Me.gccColWSProfit.VisibleIndex = 6
        Me.gccColWSProfit.Width = 150
        '
        'gccNAV
        '
        Me.gccNAV.Caption = "gccNAV"
        Me.gccNAV.DisplayFormat.FormatString = "{0:n}"
        Me.gccNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNAV.FieldName = "NAV"
        Me.gccNAV.MinWidth = 40
        Me.gccNAV.Name = "gccNAV"
        Me.gccNAV.OptionsColumn.AllowEdit = False
        Me.gccNAV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gccNAV.Visible = True
        Me.gccNAV.VisibleIndex = 12
        Me.gccNAV.Width = 144
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.MinWidth = 40
        Me.gccVeto.Name = "gccVeto"
        Me.gccVeto.OptionsColumn.AllowEdit = False
        Me.gccVeto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccVeto.Visible = True
        Me.gccVeto.VisibleIndex = 13
        Me.gccVeto.Width = 122
        '
        'gccLimit
        '
        Me.gccLimit.Caption = "gccLimit"
        Me.gccLimit.DisplayFormat.FormatString = "{0:n}"
        Me.gccLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLimit.FieldName = "MaxLimitAdj"
        Me.gccLimit.ImageOptions.Image = CType(resources.GetObject("gccLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.gccLimit.MinWidth = 40
        Me.gccLimit.Name = "gccLimit"
        Me.gccLimit.OptionsColumn.AllowEdit = False
        Me.gccLimit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLimit.ToolTip = "Please double cliick to show breach details"
        Me.gccLimit.Visible = True
        Me.gccLimit.VisibleIndex = 14
        Me.gccLimit.Width = 160
        '
        'gccLimitChk
        '
        Me.gccLimitChk.Caption = "Uploaded Flag"
        Me.gccLimitChk.FieldName = "UpFlag"
        Me.gccLimitChk.MinWidth = 40
        Me.gccLimitChk.Name = "gccLimitChk"
        Me.gccLimitChk.OptionsColumn.AllowEdit = False
        Me.gccLimitChk.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLimitChk.Width = 150
        '
        'gccExchgRate
        '
        Me.gccExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExchgRate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExchgRate.AppearanceCell.Options.UseForeColor = True
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.gccExchgRate.FieldName = "ExchangeRate"
        Me.gccExchgRate.MinWidth = 40
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccExchgRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 15
        Me.gccExchgRate.Width = 200
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'gcBondPurchase
        '
        Me.gcBondPurchase.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcBondPurchase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBondPurchase.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.gcBondPurchase.Location = New System.Drawing.Point(3, 91)
        Me.gcBondPurchase.MainView = Me.gcBondSellView
        Me.gcBondPurchase.Margin = New System.Windows.Forms.Padding(6)
        Me.gcBondPurchase.Name = "gcBondPurchase"
        Me.gcBondPurchase.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.RepositoryItemCalcEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4, Me.CalcBuyUnit, Me.CalcSellUnit, Me.CalcEditUnit, Me.RCalcEditYieldtoClient, Me.CalcEditSellCYield, Me.RepositoryItemCheckEdit1, Me.CalcEditCYield, Me.CalcPricetoClient, Me.CalcEditPtoClient, Me.CalcSellPtoClient, Me.cboInvType, Me.cboSellInvType, Me.cboEditInvType, Me.cmbInvType})
        Me.gcBondPurchase.Size = New System.Drawing.Size(1718, 762)
        Me.gcBondPurchase.TabIndex = 17
        Me.gcBondPurchase.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcBondSellView, Me.gcBondEditView, Me.gcBondPurchaseView})
        '
        'gcBondSellView
        '
        Me.gcBondSellView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBondSellView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcBondSellView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gcBondSellView.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcBondSellView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gcBondSellView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcBondSellView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.Preview.Options.UseFont = True
        Me.gcBondSellView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcBondSellView.AppearancePrint.Row.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.Row.Options.UseFont = True
        Me.gcBondSellView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcBondSellView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSellFund, Me.gccSellInvtType, Me.gcSellUnit, Me.gcSellAlloUnit, Me.gcSellPurchaseYield, Me.gcSellPricetoClient, Me.gcSellYieldtoClient, Me.gcSellWSProfit, Me.gcSellProceed, Me.gcSellMarketValue, Me.gcSellAccInt, Me.gcSellOtherFees, Me.gcSellAdj, Me.gcSellNAV, Me.gccSellVeto, Me.gccSellLimit, Me.gccSellLimitChk, Me.gccSellExchgRate})
        Me.gcBondSellView.DetailHeight = 673
        Me.gcBondSellView.GridControl = Me.gcBondPurchase
        Me.gcBondSellView.IndicatorWidth = 60
        Me.gcBondSellView.Name = "gcBondSellView"
        Me.gcBondSellView.OptionsCustomization.AllowGroup = False
        Me.gcBondSellView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondSellView.OptionsPrint.PrintPreview = True
        Me.gcBondSellView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcBondSellView.OptionsView.ColumnAutoWidth = False
        Me.gcBondSellView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcBondSellView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBondSellView.OptionsView.ShowFooter = True
        Me.gcBondSellView.OptionsView.ShowGroupPanel = False
        '
        'gcSellFund
        '
        Me.gcSellFund.Caption = "Fund Code"
        Me.gcSellFund.FieldName = "qFundCode"
        Me.gcSellFund.MinWidth = 40
        Me.gcSellFund.Name = "gcSellFund"
        Me.gcSellFund.OptionsColumn.AllowEdit = False
        Me.gcSellFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellFund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gcSellFund.Visible = True
        Me.gcSellFund.VisibleIndex = 0
        Me.gcSellFund.Width = 150
        '
        'gccSellInvtType
        '
        Me.gccSellInvtType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSellInvtType.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccSellInvtType.AppearanceCell.Options.UseBackColor = True
        Me.gccSellInvtType.AppearanceCell.Options.UseForeColor = True
        Me.gccSellInvtType.Caption = "GridColumn1"
        Me.gccSellInvtType.ColumnEdit = Me.cmbInvType
        Me.gccSellInvtType.FieldName = "qInvType"
        Me.gccSellInvtType.MinWidth = 40
        Me.gccSellInvtType.Name = "gccSellInvtType"
        Me.gccSellInvtType.OptionsColumn.AllowEdit = False
        Me.gccSellInvtType.Visible = True
        Me.gccSellInvtType.VisibleIndex = 1
        Me.gccSellInvtType.Width = 150
        '
        'gcSellUnit
        '
        Me.gcSellUnit.Caption = "Holding"
        Me.gcSellUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellUnit.FieldName = "TTLUnit"
        Me.gcSellUnit.MinWidth = 40
        Me.gcSellUnit.Name = "gcSellUnit"
        Me.gcSellUnit.OptionsColumn.AllowEdit = False
        Me.gcSellUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "UnitFaceValue", "")})
        Me.gcSellUnit.Visible = True
        Me.gcSellUnit.VisibleIndex = 2
        Me.gcSellUnit.Width = 150
        '
        'gcSellAlloUnit
        '
        Me.gcSellAlloUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSellAlloUnit.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellAlloUnit.AppearanceCell.Options.UseBackColor = True
        Me.gcSellAlloUnit.AppearanceCell.Options.UseForeColor = True
        Me.gcSellAlloUnit.Caption = "Allocate Unit"
        Me.gcSellAlloUnit.ColumnEdit = Me.CalcSellUnit
        Me.gcSellAlloUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellAlloUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellAlloUnit.FieldName = "AllocateUnit"
        Me.gcSellAlloUnit.MinWidth = 40
        Me.gcSellAlloUnit.Name = "gcSellAlloUnit"
        Me.gcSellAlloUnit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellAlloUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n}")})
        Me.gcSellAlloUnit.ToolTip = "Key in the Unit for this transaction"
        Me.gcSellAlloUnit.Visible = True
        Me.gcSellAlloUnit.VisibleIndex = 3
        Me.gcSellAlloUnit.Width = 162
        '
        'CalcSellUnit
        '
        Me.CalcSellUnit.AutoHeight = False
        Me.CalcSellUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSellUnit.Name = "CalcSellUnit"
        '
        'gcSellPurchaseYield
        '
        Me.gcSellPurchaseYield.Caption = "gcSellPurchaseYield"
        Me.gcSellPurchaseYield.DisplayFormat.FormatString = "{0:P6}"
        Me.gcSellPurchaseYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellPurchaseYield.FieldName = "PurchaseYTM"
        Me.gcSellPurchaseYield.MinWidth = 40
        Me.gcSellPurchaseYield.Name = "gcSellPurchaseYield"
        Me.gcSellPurchaseYield.OptionsColumn.AllowEdit = False
        Me.gcSellPurchaseYield.Visible = True
        Me.gcSellPurchaseYield.VisibleIndex = 4
        Me.gcSellPurchaseYield.Width = 150
        '
        'gcSellPricetoClient
        '
        Me.gcSellPricetoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSellPricetoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellPricetoClient.AppearanceCell.Options.UseBackColor = True
        Me.gcSellPricetoClient.AppearanceCell.Options.UseForeColor = True
        Me.gcSellPricetoClient.Caption = "gcSellPricetoClient"
        Me.gcSellPricetoClient.ColumnEdit = Me.CalcSellPtoClient
        Me.gcSellPricetoClient.FieldName = "PricetoClient"
        Me.gcSellPricetoClient.MinWidth = 40
        Me.gcSellPricetoClient.Name = "gcSellPricetoClient"
        Me.gcSellPricetoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellPricetoClient.Visible = True
        Me.gcSellPricetoClient.VisibleIndex = 5
        Me.gcSellPricetoClient.Width = 150
        '
        'CalcSellPtoClient
        '
        Me.CalcSellPtoClient.AutoHeight = False
        Me.CalcSellPtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSellPtoClient.Mask.EditMask = "f8"
        Me.CalcSellPtoClient.Name = "CalcSellPtoClient"
        '
        'gcSellYieldtoClient
        '
        Me.gcSellYieldtoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSellYieldtoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellYieldtoClient.AppearanceCell.Options.UseBackColor = True
        Me.gcSellYieldtoClient.AppearanceCell.Options.UseForeColor = True
        Me.gcSellYieldtoClient.Caption = "gcSellYieldtoClient"
        Me.gcSellYieldtoClient.ColumnEdit = Me.CalcEditSellCYield
        Me.gcSellYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        Me.gcSellYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellYieldtoClient.FieldName = "YieldtoClient"
        Me.gcSellYieldtoClient.MinWidth = 40
        Me.gcSellYieldtoClient.Name = "gcSellYieldtoClient"
        Me.gcSellYieldtoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellYieldtoClient.Visible = True
        Me.gcSellYieldtoClient.VisibleIndex = 6
        Me.gcSellYieldtoClient.Width = 150
        '
        'CalcEditSellCYield
        '
        Me.CalcEditSellCYield.AutoHeight = False
        Me.CalcEditSellCYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditSellCYield.DisplayFormat.FormatString = "{0:#.########%}"
        Me.CalcEditSellCYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditSellCYield.Mask.EditMask = "p6"
        Me.CalcEditSellCYield.Name = "CalcEditSellCYield"
        '
        'gcSellWSProfit
        '
        Me.gcSellWSProfit.Caption = "gcSellWSProfit"
        Me.gcSellWSProfit.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellWSProfit.FieldName = "WSProfit"
        Me.gcSellWSProfit.MinWidth = 40
        Me.gcSellWSProfit.Name = "gcSellWSProfit"
        Me.gcSellWSProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellWSProfit.Visible = True
        Me.gcSellWSProfit.VisibleIndex = 7
        Me.gcSellWSProfit.Width = 150
        '
        'gcSellProceed
        '
        Me.gcSellProceed.Caption = "Proceed"
        Me.gcSellProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellProceed.FieldName = "Proceed"
        Me.gcSellProceed.MinWidth = 40
        Me.gcSellProceed.Name = "gcSellProceed"
        Me.gcSellProceed.OptionsColumn.AllowEdit = False
        Me.gcSellProceed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellProceed.OptionsColumn.ReadOnly = True
        Me.gcSellProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", " {0:n}")})
        Me.gcSellProceed.Visible = True
        Me.gcSellProceed.VisibleIndex = 8
        Me.gcSellProceed.Width = 144
        '
        'gcSellMarketValue
        '
        Me.gcSellMarketValue.Caption = "Market Value"
        Me.gcSellMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellMarketValue.FieldName = "MarketValue"
        Me.gcSellMarketValue.MinWidth = 40
        Me.gcSellMarketValue.Name = "gcSellMarketValue"
        Me.gcSellMarketValue.OptionsColumn.AllowEdit = False
        Me.gcSellMarketValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellMarketValue.OptionsColumn.ReadOnly = True
        Me.gcSellMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        Me.gcSellMarketValue.Visible = True
        Me.gcSellMarketValue.VisibleIndex = 9
        Me.gcSellMarketValue.Width = 112
        '
        'gcSellAccInt
        '
        Me.gcSellAccInt.Caption = "Accrued Interest"
        Me.gcSellAccInt.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellAccInt.FieldName = "AccruedInt"
        Me.gcSellAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcSellAccInt.MinWidth = 40
        Me.gcSellAccInt.Name = "gcSellAccInt"
        Me.gcSellAccInt.OptionsColumn.AllowEdit = False
        Me.gcSellAccInt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellAccInt.OptionsColumn.ReadOnly = True
        Me.gcSellAccInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", " {0:n}")})
        Me.gcSellAccInt.Visible = True
        Me.gcSellAccInt.VisibleIndex = 10
        Me.gcSellAccInt.Width = 176
        '
        'gcSellOtherFees
        '
        Me.gcSellOtherFees.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSellOtherFees.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellOtherFees.AppearanceCell.Options.UseBackColor = True
        Me.gcSellOtherFees.AppearanceCell.Options.UseForeColor = True
        Me.gcSellOtherFees.Caption = "gcSellOtherFees"
        Me.gcSellOtherFees.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellOtherFees.FieldName = "OtherFees"
        Me.gcSellOtherFees.MinWidth = 40
        Me.gcSellOtherFees.Name = "gcSellOtherFees"
        Me.gcSellOtherFees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellOtherFees.Visible = True
        Me.gcSellOtherFees.VisibleIndex = 11
        Me.gcSellOtherFees.Width = 150
        '
        'gcSellAdj
        '
        Me.gcSellAdj.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSellAdj.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellAdj.AppearanceCell.Options.UseBackColor = True
        Me.gcSellAdj.AppearanceCell.Options.UseForeColor = True
        Me.gcSellAdj.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.gcSellAdj.AppearanceHeader.Options.UseBackColor = True
        Me.gcSellAdj.Caption = "Adjustment"
        Me.gcSellAdj.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellAdj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellAdj.FieldName = "Adjustment"
        Me.gcSellAdj.MinWidth = 40
        Me.gcSellAdj.Name = "gcSellAdj"
        Me.gcSellAdj.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellAdj.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gcSellAdj.ToolTip = "Key in an amount to adjust this transaction"
        Me.gcSellAdj.Visible = True
        Me.gcSellAdj.VisibleIndex = 12
        Me.gcSellAdj.Width = 120
        '
        'gcSellNAV
        '
        Me.gcSellNAV.Caption = "NAV"
        Me.gcSellNAV.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellNAV.FieldName = "NAV"
        Me.gcSellNAV.MinWidth = 40
        Me.gcSellNAV.Name = "gcSellNAV"
        Me.gcSellNAV.OptionsColumn.AllowEdit = False
        Me.gcSellNAV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcSellNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gcSellNAV.Visible = True
        Me.gcSellNAV.VisibleIndex = 15
        Me.gcSellNAV.Width = 140
        '
        'gccSellVeto
        '
        Me.gccSellVeto.Caption = "Veto Pass"
        Me.gccSellVeto.FieldName = "Veto"
        Me.gccSellVeto.MinWidth = 40
        Me.gccSellVeto.Name = "gccSellVeto"
        Me.gccSellVeto.OptionsColumn.AllowEdit = False
        Me.gccSellVeto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSellVeto.Visible = True
        Me.gccSellVeto.VisibleIndex = 14
        Me.gccSellVeto.Width = 150
        '
        'gccSellLimit
        '
        Me.gccSellLimit.Caption = "Max Limit"
        Me.gccSellLimit.DisplayFormat.FormatString = "{0:n}"
        Me.gccSellLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSellLimit.FieldName = "MaxLimitAdj"
        Me.gccSellLimit.ImageOptions.Image = CType(resources.GetObject("gccSellLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.gccSellLimit.MinWidth = 40
        Me.gccSellLimit.Name = "gccSellLimit"
        Me.gccSellLimit.OptionsColumn.AllowEdit = False
        Me.gccSellLimit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSellLimit.Visible = True
        Me.gccSellLimit.VisibleIndex = 13
        Me.gccSellLimit.Width = 150
        '
        'gccSellLimitChk
        '
        Me.gccSellLimitChk.Caption = "Uploaded Flag"
        Me.gccSellLimitChk.FieldName = "UpFlag"
        Me.gccSellLimitChk.MinWidth = 40
        Me.gccSellLimitChk.Name = "gccSellLimitChk"
        Me.gccSellLimitChk.OptionsColumn.AllowEdit = False
        Me.gccSellLimitChk.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSellLimitChk.Width = 150
        '
        'gccSellExchgRate
        '
        Me.gccSellExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSellExchgRate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccSellExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccSellExchgRate.AppearanceCell.Options.UseForeColor = True
        Me.gccSellExchgRate.Caption = "Exchg Rate"
        Me.gccSellExchgRate.ColumnEdit = Me.RepositoryItemCalcEdit3
        Me.gccSellExchgRate.FieldName = "ExchangeRate"
        Me.gccSellExchgRate.MinWidth = 40
        Me.gccSellExchgRate.Name = "gccSellExchgRate"
        Me.gccSellExchgRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSellExchgRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gccSellExchgRate.Visible = True
        Me.gccSellExchgRate.VisibleIndex = 16
        Me.gccSellExchgRate.Width = 150
        '
        'RepositoryItemCalcEdit3
        '
        Me.RepositoryItemCalcEdit3.AutoHeight = False
        Me.RepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit3.Name = "RepositoryItemCalcEdit3"
        '
        'RepositoryItemCalcEdit4
        '
        Me.RepositoryItemCalcEdit4.AutoHeight = False
        Me.RepositoryItemCalcEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit4.Name = "RepositoryItemCalcEdit4"
        '
        'CalcEditUnit
        '
        Me.CalcEditUnit.AutoHeight = False
        Me.CalcEditUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnit.Name = "CalcEditUnit"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'CalcEditCYield
        '
        Me.CalcEditCYield.AutoHeight = False
        Me.CalcEditCYield.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditCYield.DisplayFormat.FormatString = "{0:#.########%}"
        Me.CalcEditCYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditCYield.Mask.EditMask = "p6"
        Me.CalcEditCYield.Name = "CalcEditCYield"
        '
        'CalcEditPtoClient
        '
        Me.CalcEditPtoClient.AutoHeight = False
        Me.CalcEditPtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditPtoClient.Mask.EditMask = "f8"
        Me.CalcEditPtoClient.Name = "CalcEditPtoClient"
        '
        'cboInvType
        '
        Me.cboInvType.AutoHeight = False
        Me.cboInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInvType.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        Me.cboInvType.Name = "cboInvType"
        '
        'cboSellInvType
        '
        Me.cboSellInvType.AutoHeight = False
        Me.cboSellInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSellInvType.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        Me.cboSellInvType.Name = "cboSellInvType"
        '
        'cboEditInvType
        '
        Me.cboEditInvType.AutoHeight = False
        Me.cboEditInvType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEditInvType.Items.AddRange(New Object() {"FVOCI", "FVTPL", "HTM"})
        Me.cboEditInvType.Name = "cboEditInvType"
        '
        'gcBondEditView
        '
        Me.gcBondEditView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBondEditView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBondEditView.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gcBondEditView.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcBondEditView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gcBondEditView.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gcBondEditView.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gcBondEditView.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcBondEditView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gcBondEditView.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gcBondEditView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.gcBondEditView.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcBondEditView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.gcBondEditView.AppearancePrint.Preview.Options.UseFont = True
        Me.gcBondEditView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gcBondEditView.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcBondEditView.AppearancePrint.Row.Options.UseBackColor = True
        Me.gcBondEditView.AppearancePrint.Row.Options.UseFont = True
        Me.gcBondEditView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcBondEditView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcEditFundCode, Me.gcEditTranMode, Me.gcEditInvType, Me.gcEditUnitFV, Me.gcEditPricetoClient, Me.gcEditYieldtoClient, Me.gcEditWSProfit, Me.gcEditProceed, Me.gcEditMV, Me.gcEditAccInt, Me.gcEditOtherFees, Me.gccEditAdj, Me.gcEditNAV, Me.gccEditVeto, Me.gccEditLimit, Me.GridColumn11, Me.gcEditExchgRate})
        Me.gcBondEditView.DetailHeight = 673
        Me.gcBondEditView.GridControl = Me.gcBondPurchase
        Me.gcBondEditView.IndicatorWidth = 60
        Me.gcBondEditView.Name = "gcBondEditView"
        Me.gcBondEditView.NewItemRowText = "Press insert button to insert new row"
        Me.gcBondEditView.OptionsCustomization.AllowGroup = False
        Me.gcBondEditView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondEditView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcBondEditView.OptionsView.ColumnAutoWidth = False
        Me.gcBondEditView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcBondEditView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBondEditView.OptionsView.ShowFooter = True
        Me.gcBondEditView.OptionsView.ShowGroupPanel = False
        '
        'gcEditFundCode
        '
        Me.gcEditFundCode.Caption = "gcEditFundCode"
        Me.gcEditFundCode.FieldName = "qFundCode"
        Me.gcEditFundCode.MinWidth = 40
        Me.gcEditFundCode.Name = "gcEditFundCode"
        Me.gcEditFundCode.OptionsColumn.AllowEdit = False
        Me.gcEditFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gcEditFundCode.Visible = True
        Me.gcEditFundCode.VisibleIndex = 0
        Me.gcEditFundCode.Width = 230
        '
        'gcEditTranMode
        '
        Me.gcEditTranMode.Caption = "gcEditTranMode"
        Me.gcEditTranMode.FieldName = "TranMode"
        Me.gcEditTranMode.MinWidth = 40
        Me.gcEditTranMode.Name = "gcEditTranMode"
        Me.gcEditTranMode.OptionsColumn.AllowEdit = False
        Me.gcEditTranMode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditTranMode.Visible = True
        Me.gcEditTranMode.VisibleIndex = 1
        Me.gcEditTranMode.Width = 150
        '
        'gcEditInvType
        '
        Me.gcEditInvType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcEditInvType.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcEditInvType.AppearanceCell.Options.UseBackColor = True
        Me.gcEditInvType.AppearanceCell.Options.UseForeColor = True
        Me.gcEditInvType.Caption = "GridColumn1"
        Me.gcEditInvType.ColumnEdit = Me.cmbInvType
        Me.gcEditInvType.FieldName = "qInvType"
        Me.gcEditInvType.MinWidth = 40
        Me.gcEditInvType.Name = "gcEditInvType"
        Me.gcEditInvType.Visible = True
        Me.gcEditInvType.VisibleIndex = 2
        Me.gcEditInvType.Width = 150
        '
        'gcEditUnitFV
        '
        Me.gcEditUnitFV.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcEditUnitFV.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcEditUnitFV.AppearanceCell.Options.UseBackColor = True
        Me.gcEditUnitFV.AppearanceCell.Options.UseForeColor = True
        Me.gcEditUnitFV.Caption = "gcEditUnitFV"
        Me.gcEditUnitFV.ColumnEdit = Me.CalcEditUnit
        Me.gcEditUnitFV.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditUnitFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditUnitFV.FieldName = "AllocateUnit"
        Me.gcEditUnitFV.MinWidth = 40
        Me.gcEditUnitFV.Name = "gcEditUnitFV"
        Me.gcEditUnitFV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditUnitFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n}")})
        Me.gcEditUnitFV.ToolTip = "Key in the Unit for this transaction"
        Me.gcEditUnitFV.Visible = True
        Me.gcEditUnitFV.VisibleIndex = 3
        Me.gcEditUnitFV.Width = 162
        '
        'gcEditPricetoClient
        '
        Me.gcEditPricetoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcEditPricetoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcEditPricetoClient.AppearanceCell.Options.UseBackColor = True
        Me.gcEditPricetoClient.AppearanceCell.Options.UseForeColor = True
        Me.gcEditPricetoClient.Caption = "gcEditPricetoClient"
        Me.gcEditPricetoClient.ColumnEdit = Me.CalcEditPtoClient
        Me.gcEditPricetoClient.FieldName = "PricetoClient"
        Me.gcEditPricetoClient.MinWidth = 40
        Me.gcEditPricetoClient.Name = "gcEditPricetoClient"
        Me.gcEditPricetoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditPricetoClient.Visible = True
        Me.gcEditPricetoClient.VisibleIndex = 4
        Me.gcEditPricetoClient.Width = 150
        '
        'gcEditYieldtoClient
        '
        Me.gcEditYieldtoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcEditYieldtoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcEditYieldtoClient.AppearanceCell.Options.UseBackColor = True
        Me.gcEditYieldtoClient.AppearanceCell.Options.UseForeColor = True
        Me.gcEditYieldtoClient.Caption = "gcEditYieldtoClient"
        Me.gcEditYieldtoClient.ColumnEdit = Me.CalcEditCYield
        Me.gcEditYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        Me.gcEditYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditYieldtoClient.FieldName = "YieldtoClient"
        Me.gcEditYieldtoClient.MinWidth = 40
        Me.gcEditYieldtoClient.Name = "gcEditYieldtoClient"
        Me.gcEditYieldtoClient.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditYieldtoClient.Visible = True
        Me.gcEditYieldtoClient.VisibleIndex = 5
        Me.gcEditYieldtoClient.Width = 150
        '
        'gcEditWSProfit
        '
        Me.gcEditWSProfit.Caption = "gcEditWSProfit"
        Me.gcEditWSProfit.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditWSProfit.FieldName = "WSProfit"
        Me.gcEditWSProfit.MinWidth = 40
        Me.gcEditWSProfit.Name = "gcEditWSProfit"
        Me.gcEditWSProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditWSProfit.Visible = True
        Me.gcEditWSProfit.VisibleIndex = 6
        Me.gcEditWSProfit.Width = 150
        '
        'gcEditProceed
        '
        Me.gcEditProceed.Caption = "gcEditProceed"
        Me.gcEditProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditProceed.FieldName = "Proceed"
        Me.gcEditProceed.MinWidth = 40
        Me.gcEditProceed.Name = "gcEditProceed"
        Me.gcEditProceed.OptionsColumn.AllowEdit = False
        Me.gcEditProceed.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditProceed.OptionsColumn.ReadOnly = True
        Me.gcEditProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Proceed", " {0:n}")})
        Me.gcEditProceed.Visible = True
        Me.gcEditProceed.VisibleIndex = 7
        Me.gcEditProceed.Width = 144
        '
        'gcEditMV
        '
        Me.gcEditMV.Caption = "gcEditMV"
        Me.gcEditMV.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditMV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditMV.FieldName = "MarketValue"
        Me.gcEditMV.MinWidth = 40
        Me.gcEditMV.Name = "gcEditMV"
        Me.gcEditMV.OptionsColumn.AllowEdit = False
        Me.gcEditMV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditMV.OptionsColumn.ReadOnly = True
        Me.gcEditMV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        Me.gcEditMV.Visible = True
        Me.gcEditMV.VisibleIndex = 8
        Me.gcEditMV.Width = 112
        '
        'gcEditAccInt
        '
        Me.gcEditAccInt.Caption = "gcEditAccInt"
        Me.gcEditAccInt.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditAccInt.FieldName = "AccruedInt"
        Me.gcEditAccInt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcEditAccInt.MinWidth = 40
        Me.gcEditAccInt.Name = "gcEditAccInt"
        Me.gcEditAccInt.OptionsColumn.AllowEdit = False
        Me.gcEditAccInt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditAccInt.OptionsColumn.ReadOnly = True
        Me.gcEditAccInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", " {0:n}")})
        Me.gcEditAccInt.Visible = True
        Me.gcEditAccInt.VisibleIndex = 9
        Me.gcEditAccInt.Width = 176
        '
        'gcEditOtherFees
        '
        Me.gcEditOtherFees.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcEditOtherFees.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcEditOtherFees.AppearanceCell.Options.UseBackColor = True
        Me.gcEditOtherFees.AppearanceCell.Options.UseForeColor = True
        Me.gcEditOtherFees.Caption = "gcEditOtherFees"
        Me.gcEditOtherFees.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditOtherFees.FieldName = "OtherFees"
        Me.gcEditOtherFees.MinWidth = 40
        Me.gcEditOtherFees.Name = "gcEditOtherFees"
        Me.gcEditOtherFees.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditOtherFees.Visible = True
        Me.gcEditOtherFees.VisibleIndex = 10
        Me.gcEditOtherFees.Width = 150
        '
        'gccEditAdj
        '
        Me.gccEditAdj.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccEditAdj.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccEditAdj.AppearanceCell.Options.UseBackColor = True
        Me.gccEditAdj.AppearanceCell.Options.UseForeColor = True
        Me.gccEditAdj.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.gccEditAdj.AppearanceHeader.Options.UseBackColor = True
        Me.gccEditAdj.Caption = "Adjustment"
        Me.gccEditAdj.DisplayFormat.FormatString = "{0:n}"
        Me.gccEditAdj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEditAdj.FieldName = "Adjustment"
        Me.gccEditAdj.MinWidth = 40
        Me.gccEditAdj.Name = "gccEditAdj"
        Me.gccEditAdj.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEditAdj.ToolTip = "Key in an amount to adjust this transaction"
        Me.gccEditAdj.Visible = True
        Me.gccEditAdj.VisibleIndex = 11
        Me.gccEditAdj.Width = 120
        '
        'gcEditNAV
        '
        Me.gcEditNAV.Caption = "gcEditNAV"
        Me.gcEditNAV.DisplayFormat.FormatString = "{0:n}"
        Me.gcEditNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcEditNAV.FieldName = "NAV"
        Me.gcEditNAV.MinWidth = 40
        Me.gcEditNAV.Name = "gcEditNAV"
        Me.gcEditNAV.OptionsColumn.AllowEdit = False
        Me.gcEditNAV.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditNAV.OptionsColumn.ReadOnly = True
        Me.gcEditNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gcEditNAV.Visible = True
        Me.gcEditNAV.VisibleIndex = 12
        Me.gcEditNAV.Width = 140
        '
        'gccEditVeto
        '
        Me.gccEditVeto.Caption = "gccEditVeto"
        Me.gccEditVeto.FieldName = "Veto"
        Me.gccEditVeto.MinWidth = 40
        Me.gccEditVeto.Name = "gccEditVeto"
        Me.gccEditVeto.OptionsColumn.AllowEdit = False
        Me.gccEditVeto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEditVeto.Visible = True
        Me.gccEditVeto.VisibleIndex = 14
        Me.gccEditVeto.Width = 150
        '
        'gccEditLimit
        '
        Me.gccEditLimit.Caption = "Max Limit"
        Me.gccEditLimit.DisplayFormat.FormatString = "{0:n}"
        Me.gccEditLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEditLimit.FieldName = "MaxLimitAdj"
        Me.gccEditLimit.ImageOptions.Image = CType(resources.GetObject("gccEditLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.gccEditLimit.MinWidth = 40
        Me.gccEditLimit.Name = "gccEditLimit"
        Me.gccEditLimit.OptionsColumn.AllowEdit = False
        Me.gccEditLimit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEditLimit.Visible = True
        Me.gccEditLimit.VisibleIndex = 13
        Me.gccEditLimit.Width = 150
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Uploaded Flag"
        Me.GridColumn11.FieldName = "UpFlag"
        Me.GridColumn11.MinWidth = 40
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn11.Width = 150
        '
        'gcEditExchgRate
        '
        Me.gcEditExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcEditExchgRate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcEditExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gcEditExchgRate.AppearanceCell.Options.UseForeColor = True
        Me.gcEditExchgRate.Caption = "gcEditExchgRate"
        Me.gcEditExchgRate.ColumnEdit = Me.RepositoryItemCalcEdit4
        Me.gcEditExchgRate.FieldName = "ExchangeRate"
        Me.gcEditExchgRate.MinWidth = 40
        Me.gcEditExchgRate.Name = "gcEditExchgRate"
        Me.gcEditExchgRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcEditExchgRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gcEditExchgRate.Visible = True
        Me.gcEditExchgRate.VisibleIndex = 15
        Me.gcEditExchgRate.Width = 150
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.Location = New System.Drawing.Point(726, 231)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(854, 23)
        Me.LabelControl17.TabIndex = 47
        Me.LabelControl17.Text = "* Press INSERT keyboard button to insert a new row, press DELETE button to delete" &
    " the selected row"
        '
        'LblSystemDate
        '
        Me.LblSystemDate.Location = New System.Drawing.Point(28, 125)
        Me.LblSystemDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblSystemDate.Name = "LblSystemDate"
        Me.LblSystemDate.Size = New System.Drawing.Size(137, 25)
        Me.LblSystemDate.TabIndex = 0
        Me.LblSystemDate.Text = "LblSystemDate"
        '
        'dtSysDate
        '
        Me.dtSysDate.EditValue = Nothing
        Me.dtSysDate.Enabled = False
        Me.dtSysDate.Location = New System.Drawing.Point(208, 112)
        Me.dtSysDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtSysDate.Name = "dtSysDate"
        Me.dtSysDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSysDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSysDate.Properties.ReadOnly = True
        Me.dtSysDate.Size = New System.Drawing.Size(252, 40)
        Me.dtSysDate.TabIndex = 2
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(28, 175)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(124, 25)
        Me.LblStockCode.TabIndex = 2
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblCleanPrice
        '
        Me.LblCleanPrice.Location = New System.Drawing.Point(28, 731)
        Me.LblCleanPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.LblCleanPrice.Name = "LblCleanPrice"
        Me.LblCleanPrice.Size = New System.Drawing.Size(125, 25)
        Me.LblCleanPrice.TabIndex = 11
        Me.LblCleanPrice.Text = "LblCleanPrice"
        '
        'CalcPrice
        '
        Me.CalcPrice.EnterMoveNextControl = True
        Me.CalcPrice.Location = New System.Drawing.Point(208, 717)
        Me.CalcPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcPrice.Name = "CalcPrice"
        Me.CalcPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPrice.Properties.DisplayFormat.FormatString = "f8"
        Me.CalcPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcPrice.Properties.MaxLength = 20
        Me.CalcPrice.Properties.Precision = 8
        Me.CalcPrice.Size = New System.Drawing.Size(252, 40)
        Me.CalcPrice.TabIndex = 11
        '
        'LblFinalYield
        '
        Me.LblFinalYield.Location = New System.Drawing.Point(28, 783)
        Me.LblFinalYield.Margin = New System.Windows.Forms.Padding(6)
        Me.LblFinalYield.Name = "LblFinalYield"
        Me.LblFinalYield.Size = New System.Drawing.Size(116, 25)
        Me.LblFinalYield.TabIndex = 13
        Me.LblFinalYield.Text = "LblFinalYield"
        '
        'CalcBuyYield
        '
        Me.CalcBuyYield.EnterMoveNextControl = True
        Me.CalcBuyYield.Location = New System.Drawing.Point(208, 769)
        Me.CalcBuyYield.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcBuyYield.Name = "CalcBuyYield"
        Me.CalcBuyYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcBuyYield.Properties.Appearance.Options.UseBackColor = True
        Me.CalcBuyYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcBuyYield.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        Me.CalcBuyYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcBuyYield.Properties.Mask.EditMask = "p6"
        Me.CalcBuyYield.Properties.MaxLength = 9
        Me.CalcBuyYield.Properties.NullText = "0"
        Me.CalcBuyYield.Properties.Precision = 8
        Me.CalcBuyYield.Size = New System.Drawing.Size(252, 40)
        Me.CalcBuyYield.TabIndex = 12
        '
        'LblCoupon
        '
        Me.LblCoupon.Location = New System.Drawing.Point(28, 1000)
        Me.LblCoupon.Margin = New System.Windows.Forms.Padding(6)
        Me.LblCoupon.Name = "LblCoupon"
        Me.LblCoupon.Size = New System.Drawing.Size(98, 25)
        Me.LblCoupon.TabIndex = 15
        Me.LblCoupon.Text = "LblCoupon"
        '
        'LblCounterParty
        '
        Me.LblCounterParty.Location = New System.Drawing.Point(28, 452)
        Me.LblCounterParty.Margin = New System.Windows.Forms.Padding(6)
        Me.LblCounterParty.Name = "LblCounterParty"
        Me.LblCounterParty.Size = New System.Drawing.Size(149, 25)
        Me.LblCounterParty.TabIndex = 17
        Me.LblCounterParty.Text = "LblCounterParty"
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(28, 398)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(122, 25)
        Me.LblValueDate.TabIndex = 19
        Me.LblValueDate.Text = "LblValueDate"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.EnterMoveNextControl = True
        Me.dtpValueDate.Location = New System.Drawing.Point(208, 385)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpValueDate.Size = New System.Drawing.Size(252, 40)
        Me.dtpValueDate.TabIndex = 6
        '
        'LblDealDate
        '
        Me.LblDealDate.Location = New System.Drawing.Point(28, 287)
        Me.LblDealDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblDealDate.Name = "LblDealDate"
        Me.LblDealDate.Size = New System.Drawing.Size(111, 25)
        Me.LblDealDate.TabIndex = 21
        Me.LblDealDate.Text = "LblDealDate"
        '
        'dtpDealDate
        '
        Me.dtpDealDate.EditValue = Nothing
        Me.dtpDealDate.EnterMoveNextControl = True
        Me.dtpDealDate.Location = New System.Drawing.Point(208, 273)
        Me.dtpDealDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpDealDate.Name = "dtpDealDate"
        Me.dtpDealDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDealDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDealDate.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpDealDate.Size = New System.Drawing.Size(252, 40)
        Me.dtpDealDate.TabIndex = 5
        '
        'LblLCD
        '
        Me.LblLCD.Location = New System.Drawing.Point(28, 892)
        Me.LblLCD.Margin = New System.Windows.Forms.Padding(6)
        Me.LblLCD.Name = "LblLCD"
        Me.LblLCD.Size = New System.Drawing.Size(64, 25)
        Me.LblLCD.TabIndex = 23
        Me.LblLCD.Text = "LblLCD"
        '
        'dtpLCD
        '
        Me.dtpLCD.EditValue = Nothing
        Me.dtpLCD.EnterMoveNextControl = True
        Me.dtpLCD.Location = New System.Drawing.Point(208, 879)
        Me.dtpLCD.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpLCD.Name = "dtpLCD"
        Me.dtpLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLCD.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpLCD.Size = New System.Drawing.Size(252, 40)
        Me.dtpLCD.TabIndex = 14
        '
        'LblNCD
        '
        Me.LblNCD.Location = New System.Drawing.Point(28, 946)
        Me.LblNCD.Margin = New System.Windows.Forms.Padding(6)
        Me.LblNCD.Name = "LblNCD"
        Me.LblNCD.Size = New System.Drawing.Size(68, 25)
        Me.LblNCD.TabIndex = 25
        Me.LblNCD.Text = "LblNCD"
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.EnterMoveNextControl = True
        Me.dtpNCD.Location = New System.Drawing.Point(208, 933)
        Me.dtpNCD.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpNCD.Size = New System.Drawing.Size(252, 40)
        Me.dtpNCD.TabIndex = 15
        '
        'LblMaturityDate
        '
        Me.LblMaturityDate.Location = New System.Drawing.Point(28, 1192)
        Me.LblMaturityDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblMaturityDate.Name = "LblMaturityDate"
        Me.LblMaturityDate.Size = New System.Drawing.Size(146, 25)
        Me.LblMaturityDate.TabIndex = 27
        Me.LblMaturityDate.Text = "LblMaturityDate"
        '
        'dtpMaturityDt
        '
        Me.dtpMaturityDt.EditValue = Nothing
        Me.dtpMaturityDt.Enabled = False
        Me.dtpMaturityDt.Location = New System.Drawing.Point(208, 1179)
        Me.dtpMaturityDt.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpMaturityDt.Name = "dtpMaturityDt"
        Me.dtpMaturityDt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDt.Properties.ReadOnly = True
        Me.dtpMaturityDt.Size = New System.Drawing.Size(252, 40)
        Me.dtpMaturityDt.TabIndex = 28
        '
        'LblTranMethod
        '
        Me.LblTranMethod.Location = New System.Drawing.Point(28, 1360)
        Me.LblTranMethod.Margin = New System.Windows.Forms.Padding(6)
        Me.LblTranMethod.Name = "LblTranMethod"
        Me.LblTranMethod.Size = New System.Drawing.Size(139, 25)
        Me.LblTranMethod.TabIndex = 29
        Me.LblTranMethod.Text = "LblTranMethod"
        '
        'txtTranMethod
        '
        Me.txtTranMethod.Location = New System.Drawing.Point(208, 1346)
        Me.txtTranMethod.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTranMethod.Name = "txtTranMethod"
        Me.txtTranMethod.Properties.AllowFocused = False
        Me.txtTranMethod.Properties.ReadOnly = True
        Me.txtTranMethod.Size = New System.Drawing.Size(252, 40)
        Me.txtTranMethod.TabIndex = 30
        '
        'LblCapitalValue
        '
        Me.LblCapitalValue.Location = New System.Drawing.Point(28, 1046)
        Me.LblCapitalValue.Margin = New System.Windows.Forms.Padding(6)
        Me.LblCapitalValue.Name = "LblCapitalValue"
        Me.LblCapitalValue.Size = New System.Drawing.Size(143, 25)
        Me.LblCapitalValue.TabIndex = 31
        Me.LblCapitalValue.Text = "LblCapitalValue"
        '
        'txtCapitalValue
        '
        Me.txtCapitalValue.Location = New System.Drawing.Point(208, 1033)
        Me.txtCapitalValue.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCapitalValue.Name = "txtCapitalValue"
        Me.txtCapitalValue.Properties.AllowFocused = False
        Me.txtCapitalValue.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.txtCapitalValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCapitalValue.Properties.ReadOnly = True
        Me.txtCapitalValue.Size = New System.Drawing.Size(252, 40)
        Me.txtCapitalValue.TabIndex = 32
        '
        'LblAccrInterest
        '
        Me.LblAccrInterest.Location = New System.Drawing.Point(28, 837)
        Me.LblAccrInterest.Margin = New System.Windows.Forms.Padding(6)
        Me.LblAccrInterest.Name = "LblAccrInterest"
        Me.LblAccrInterest.Size = New System.Drawing.Size(141, 25)
        Me.LblAccrInterest.TabIndex = 33
        Me.LblAccrInterest.Text = "LblAccrInterest"
        '
        'cmbBndStock
        '
        Me.cmbBndStock.Location = New System.Drawing.Point(208, 162)
        Me.cmbBndStock.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbBndStock.Name = "cmbBndStock"
        Me.cmbBndStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBndStock.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBndStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBndStock.Properties.DropDownRows = 8
        Me.cmbBndStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBndStock.Properties.HotTrackItems = False
        Me.cmbBndStock.Properties.NullText = ""
        Me.cmbBndStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBndStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBndStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBndStock.Size = New System.Drawing.Size(252, 40)
        Me.cmbBndStock.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Select Stock Code"
        Me.dvpBond.SetValidationRule(Me.cmbBndStock, ConditionValidationRule1)
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(208, 438)
        Me.cmbCounterParty.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(252, 40)
        Me.cmbCounterParty.TabIndex = 7
        '
        'LblTranType
        '
        Me.LblTranType.Location = New System.Drawing.Point(28, 75)
        Me.LblTranType.Margin = New System.Windows.Forms.Padding(6)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(115, 25)
        Me.LblTranType.TabIndex = 44
        Me.LblTranType.Text = "LblTranType"
        '
        'CmbBndTranMode
        '
        Me.CmbBndTranMode.EditValue = "Buy"
        Me.CmbBndTranMode.Location = New System.Drawing.Point(208, 62)
        Me.CmbBndTranMode.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbBndTranMode.Name = "CmbBndTranMode"
        Me.CmbBndTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbBndTranMode.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbBndTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndTranMode.Properties.Appearance.Options.UseForeColor = True
        Me.CmbBndTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndTranMode.Size = New System.Drawing.Size(90, 40)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buy OR Sell"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbBndTranMode.SuperTip = SuperToolTip1
        Me.CmbBndTranMode.TabIndex = 1
        '
        'LblTtlFaceValue
        '
        Me.LblTtlFaceValue.Location = New System.Drawing.Point(28, 229)
        Me.LblTtlFaceValue.Margin = New System.Windows.Forms.Padding(6)
        Me.LblTtlFaceValue.Name = "LblTtlFaceValue"
        Me.LblTtlFaceValue.Size = New System.Drawing.Size(146, 25)
        Me.LblTtlFaceValue.TabIndex = 46
        Me.LblTtlFaceValue.Text = "LblTtlFaceValue"
        '
        'calcTtlFaceValue
        '
        Me.calcTtlFaceValue.EnterMoveNextControl = True
        Me.calcTtlFaceValue.Location = New System.Drawing.Point(208, 215)
        Me.calcTtlFaceValue.Margin = New System.Windows.Forms.Padding(6)
        Me.calcTtlFaceValue.Name = "calcTtlFaceValue"
        Me.calcTtlFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcTtlFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.calcTtlFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTtlFaceValue.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.calcTtlFaceValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTtlFaceValue.Size = New System.Drawing.Size(252, 40)
        Me.calcTtlFaceValue.TabIndex = 4
        Me.calcTtlFaceValue.Visible = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.AutoScrollMinSize = New System.Drawing.Size(0, 820)
        Me.XtraScrollableControl1.Controls.Add(Me.GcBondDetails)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(682, 1075)
        Me.XtraScrollableControl1.TabIndex = 49
        '
        'GcBondDetails
        '
        Me.GcBondDetails.Controls.Add(Me.LabelControl1)
        Me.GcBondDetails.Controls.Add(Me.calcTtlFaceValue)
        Me.GcBondDetails.Controls.Add(Me.TxtTotalFaceValue)
        Me.GcBondDetails.Controls.Add(Me.TextProceed)
        Me.GcBondDetails.Controls.Add(Me.LabelProceed)
        Me.GcBondDetails.Controls.Add(Me.TxtBNDType)
        Me.GcBondDetails.Controls.Add(Me.LblBNDType)
        Me.GcBondDetails.Controls.Add(Me.TxtSpread)
        Me.GcBondDetails.Controls.Add(Me.CalcCoupon)
        Me.GcBondDetails.Controls.Add(Me.LblSpread)
        Me.GcBondDetails.Controls.Add(Me.TxtDealerName)
        Me.GcBondDetails.Controls.Add(Me.LblDealerName)
        Me.GcBondDetails.Controls.Add(Me.chkCrossTrade)
        Me.GcBondDetails.Controls.Add(Me.dtpAccDate)
        Me.GcBondDetails.Controls.Add(Me.LblAccountingDate)
        Me.GcBondDetails.Controls.Add(Me.picBuySell)
        Me.GcBondDetails.Controls.Add(Me.txtSettCurr)
        Me.GcBondDetails.Controls.Add(Me.LblSettCurrency)
        Me.GcBondDetails.Controls.Add(Me.cmbLongTerm)
        Me.GcBondDetails.Controls.Add(Me.LblLongTerm)
        Me.GcBondDetails.Controls.Add(Me.txtFrequency)
        Me.GcBondDetails.Controls.Add(Me.LblFrequency)
        Me.GcBondDetails.Controls.Add(Me.grpCalculation)
        Me.GcBondDetails.Controls.Add(Me.calcAccInt)
        Me.GcBondDetails.Controls.Add(Me.txtExcelBasis)
        Me.GcBondDetails.Controls.Add(Me.LblExcelBasis)
        Me.GcBondDetails.Controls.Add(Me.LblTtlFaceValue)
        Me.GcBondDetails.Controls.Add(Me.CmbBndTranMode)
        Me.GcBondDetails.Controls.Add(Me.LblTranType)
        Me.GcBondDetails.Controls.Add(Me.cmbCounterParty)
        Me.GcBondDetails.Controls.Add(Me.cmbBndStock)
        Me.GcBondDetails.Controls.Add(Me.LblAccrInterest)
        Me.GcBondDetails.Controls.Add(Me.txtCapitalValue)
        Me.GcBondDetails.Controls.Add(Me.LblCapitalValue)
        Me.GcBondDetails.Controls.Add(Me.txtTranMethod)
        Me.GcBondDetails.Controls.Add(Me.LblTranMethod)
        Me.GcBondDetails.Controls.Add(Me.dtpMaturityDt)
        Me.GcBondDetails.Controls.Add(Me.LblMaturityDate)
        Me.GcBondDetails.Controls.Add(Me.dtpNCD)
        Me.GcBondDetails.Controls.Add(Me.LblNCD)
        Me.GcBondDetails.Controls.Add(Me.dtpLCD)
        Me.GcBondDetails.Controls.Add(Me.LblLCD)
        Me.GcBondDetails.Controls.Add(Me.dtpDealDate)
        Me.GcBondDetails.Controls.Add(Me.LblDealDate)
        Me.GcBondDetails.Controls.Add(Me.dtpValueDate)
        Me.GcBondDetails.Controls.Add(Me.LblValueDate)
        Me.GcBondDetails.Controls.Add(Me.LblCounterParty)
        Me.GcBondDetails.Controls.Add(Me.LblCoupon)
        Me.GcBondDetails.Controls.Add(Me.CalcBuyYield)
        Me.GcBondDetails.Controls.Add(Me.LblFinalYield)
        Me.GcBondDetails.Controls.Add(Me.CalcPrice)
        Me.GcBondDetails.Controls.Add(Me.LblCleanPrice)
        Me.GcBondDetails.Controls.Add(Me.LblStockCode)
        Me.GcBondDetails.Controls.Add(Me.dtSysDate)
        Me.GcBondDetails.Controls.Add(Me.LblSystemDate)
        Me.GcBondDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcBondDetails.Location = New System.Drawing.Point(0, 0)
        Me.GcBondDetails.Margin = New System.Windows.Forms.Padding(6)
        Me.GcBondDetails.Name = "GcBondDetails"
        Me.GcBondDetails.Size = New System.Drawing.Size(682, 1075)
        Me.GcBondDetails.TabIndex = 38
        Me.GcBondDetails.Text = "GcBondDetails"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(472, 731)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(0, 25)
        Me.LabelControl1.TabIndex = 94
        '
        'TxtTotalFaceValue
        '
        Me.TxtTotalFaceValue.Location = New System.Drawing.Point(208, 221)
        Me.TxtTotalFaceValue.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtTotalFaceValue.Name = "TxtTotalFaceValue"
        Me.TxtTotalFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTotalFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTotalFaceValue.Size = New System.Drawing.Size(252, 40)
        ToolTipTitleItem2.Text = "Total Face Value"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Allow to key in Numeric + Alphabet (k,K,m,M,b,B)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TxtTotalFaceValue.SuperTip = SuperToolTip2
        Me.TxtTotalFaceValue.TabIndex = 4
        '
        'TextProceed
        '
        Me.TextProceed.Location = New System.Drawing.Point(208, 1083)
        Me.TextProceed.Margin = New System.Windows.Forms.Padding(6)
        Me.TextProceed.Name = "TextProceed"
        Me.TextProceed.Properties.AllowFocused = False
        Me.TextProceed.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.TextProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextProceed.Properties.ReadOnly = True
        Me.TextProceed.Size = New System.Drawing.Size(252, 40)
        Me.TextProceed.TabIndex = 93
        '
        'LabelProceed
        '
        Me.LabelProceed.Location = New System.Drawing.Point(28, 1096)
        Me.LabelProceed.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelProceed.Name = "LabelProceed"
        Me.LabelProceed.Size = New System.Drawing.Size(124, 25)
        Me.LabelProceed.TabIndex = 92
        Me.LabelProceed.Text = "LabelProceed"
        '
        'TxtBNDType
        '
        Me.TxtBNDType.Location = New System.Drawing.Point(208, 1502)
        Me.TxtBNDType.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtBNDType.Name = "TxtBNDType"
        Me.TxtBNDType.Properties.AllowFocused = False
        Me.TxtBNDType.Properties.ReadOnly = True
        Me.TxtBNDType.Size = New System.Drawing.Size(310, 40)
        Me.TxtBNDType.TabIndex = 91
        '
        'LblBNDType
        '
        Me.LblBNDType.Location = New System.Drawing.Point(28, 1515)
        Me.LblBNDType.Margin = New System.Windows.Forms.Padding(6)
        Me.LblBNDType.Name = "LblBNDType"
        Me.LblBNDType.Size = New System.Drawing.Size(113, 25)
        Me.LblBNDType.TabIndex = 90
        Me.LblBNDType.Text = "LblBNDType"
        '
        'TxtSpread
        '
        Me.TxtSpread.Location = New System.Drawing.Point(208, 1131)
        Me.TxtSpread.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtSpread.Name = "TxtSpread"
        Me.TxtSpread.Properties.AllowFocused = False
        Me.TxtSpread.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TxtSpread.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSpread.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtSpread.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtSpread.Properties.ReadOnly = True
        Me.TxtSpread.Size = New System.Drawing.Size(252, 40)
        Me.TxtSpread.TabIndex = 88
        '
        'CalcCoupon
        '
        Me.CalcCoupon.EnterMoveNextControl = True
        Me.CalcCoupon.Location = New System.Drawing.Point(208, 983)
        Me.CalcCoupon.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcCoupon.Name = "CalcCoupon"
        Me.CalcCoupon.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.CalcCoupon.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCoupon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcCoupon.Properties.DisplayFormat.FormatString = "{0:#.####%}"
        Me.CalcCoupon.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCoupon.Properties.Mask.EditMask = "p6"
        Me.CalcCoupon.Properties.MaxLength = 8
        Me.CalcCoupon.Properties.NullText = "0"
        Me.CalcCoupon.Properties.Precision = 8
        Me.CalcCoupon.Properties.ReadOnly = True
        Me.CalcCoupon.Size = New System.Drawing.Size(252, 40)
        Me.CalcCoupon.TabIndex = 87
        '
        'LblSpread
        '
        Me.LblSpread.Location = New System.Drawing.Point(28, 1144)
        Me.LblSpread.Margin = New System.Windows.Forms.Padding(6)
        Me.LblSpread.Name = "LblSpread"
        Me.LblSpread.Size = New System.Drawing.Size(93, 25)
        Me.LblSpread.TabIndex = 89
        Me.LblSpread.Text = "LblSpread"
        '
        'TxtDealerName
        '
        Me.TxtDealerName.Location = New System.Drawing.Point(208, 488)
        Me.TxtDealerName.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtDealerName.Name = "TxtDealerName"
        Me.TxtDealerName.Size = New System.Drawing.Size(310, 40)
        Me.TxtDealerName.TabIndex = 8
        '
        'LblDealerName
        '
        Me.LblDealerName.Location = New System.Drawing.Point(28, 502)
        Me.LblDealerName.Margin = New System.Windows.Forms.Padding(6)
        Me.LblDealerName.Name = "LblDealerName"
        Me.LblDealerName.Size = New System.Drawing.Size(141, 25)
        Me.LblDealerName.TabIndex = 86
        Me.LblDealerName.Text = "LblDealerName"
        '
        'chkCrossTrade
        '
        Me.chkCrossTrade.Location = New System.Drawing.Point(310, 63)
        Me.chkCrossTrade.Margin = New System.Windows.Forms.Padding(6)
        Me.chkCrossTrade.Name = "chkCrossTrade"
        Me.chkCrossTrade.Properties.Caption = "CrossTrade"
        Me.chkCrossTrade.Size = New System.Drawing.Size(166, 36)
        Me.chkCrossTrade.TabIndex = 83
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(208, 327)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpAccDate.Size = New System.Drawing.Size(252, 40)
        Me.dtpAccDate.TabIndex = 78
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(28, 340)
        Me.LblAccountingDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(174, 25)
        Me.LblAccountingDate.TabIndex = 79
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'picBuySell
        '
        Me.picBuySell.Image = My.Resources.Resources.Fendaren_Char_Buy
        Me.picBuySell.Location = New System.Drawing.Point(488, 40)
        Me.picBuySell.Margin = New System.Windows.Forms.Padding(6)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(150, 144)
        Me.picBuySell.TabIndex = 77
        Me.picBuySell.TabStop = False
        '
        'txtSettCurr
        '
        Me.txtSettCurr.Location = New System.Drawing.Point(208, 1454)
        Me.txtSettCurr.Margin = New System.Windows.Forms.Padding(6)
        Me.txtSettCurr.Name = "txtSettCurr"
        Me.txtSettCurr.Properties.AllowFocused = False
        Me.txtSettCurr.Properties.ReadOnly = True
        Me.txtSettCurr.Size = New System.Drawing.Size(252, 40)
        Me.txtSettCurr.TabIndex = 61
        '
        'LblSettCurrency
        '
        Me.LblSettCurrency.Location = New System.Drawing.Point(28, 1467)
        Me.LblSettCurrency.Margin = New System.Windows.Forms.Padding(6)
        Me.LblSettCurrency.Name = "LblSettCurrency"
        Me.LblSettCurrency.Size = New System.Drawing.Size(148, 25)
        Me.LblSettCurrency.TabIndex = 60
        Me.LblSettCurrency.Text = "LblSettCurrency"
        '
        'cmbLongTerm
        '
        Me.cmbLongTerm.Enabled = False
        Me.cmbLongTerm.Location = New System.Drawing.Point(208, 1400)
        Me.cmbLongTerm.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbLongTerm.Name = "cmbLongTerm"
        Me.cmbLongTerm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLongTerm.Properties.Items.AddRange(New Object() {"False", "True"})
        Me.cmbLongTerm.Properties.ReadOnly = True
        Me.cmbLongTerm.Size = New System.Drawing.Size(200, 40)
        Me.cmbLongTerm.TabIndex = 59
        '
        'LblLongTerm
        '
        Me.LblLongTerm.Location = New System.Drawing.Point(28, 1413)
        Me.LblLongTerm.Margin = New System.Windows.Forms.Padding(6)
        Me.LblLongTerm.Name = "LblLongTerm"
        Me.LblLongTerm.Size = New System.Drawing.Size(121, 25)
        Me.LblLongTerm.TabIndex = 57
        Me.LblLongTerm.Text = "LblLongTerm"
        '
        'txtFrequency
        '
        Me.txtFrequency.Location = New System.Drawing.Point(208, 1292)
        Me.txtFrequency.Margin = New System.Windows.Forms.Padding(6)
        Me.txtFrequency.Name = "txtFrequency"
        Me.txtFrequency.Properties.AllowFocused = False
        Me.txtFrequency.Properties.ReadOnly = True
        Me.txtFrequency.Size = New System.Drawing.Size(252, 40)
        Me.txtFrequency.TabIndex = 56
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule2.ErrorText = "Frequency cannot be 0"
        ConditionValidationRule2.Value1 = CType(0, Short)
        Me.dvpBond.SetValidationRule(Me.txtFrequency, ConditionValidationRule2)
        '
        'LblFrequency
        '
        Me.LblFrequency.Location = New System.Drawing.Point(28, 1300)
        Me.LblFrequency.Margin = New System.Windows.Forms.Padding(6)
        Me.LblFrequency.Name = "LblFrequency"
        Me.LblFrequency.Size = New System.Drawing.Size(124, 25)
        Me.LblFrequency.TabIndex = 55
        Me.LblFrequency.Text = "LblFrequency"
        '
        'grpCalculation
        '
        Me.grpCalculation.Controls.Add(Me.calcPriceCalc)
        Me.grpCalculation.Controls.Add(Me.calcYieldcalc)
        Me.grpCalculation.Controls.Add(Me.LblYield)
        Me.grpCalculation.Controls.Add(Me.LblPrice)
        Me.grpCalculation.Location = New System.Drawing.Point(28, 538)
        Me.grpCalculation.Margin = New System.Windows.Forms.Padding(6)
        Me.grpCalculation.Name = "grpCalculation"
        Me.grpCalculation.Size = New System.Drawing.Size(490, 167)
        Me.grpCalculation.TabIndex = 54
        Me.grpCalculation.Text = "Calculation"
        '
        'calcPriceCalc
        '
        Me.calcPriceCalc.EnterMoveNextControl = True
        Me.calcPriceCalc.Location = New System.Drawing.Point(196, 58)
        Me.calcPriceCalc.Margin = New System.Windows.Forms.Padding(6)
        Me.calcPriceCalc.Name = "calcPriceCalc"
        Me.calcPriceCalc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcPriceCalc.Properties.Appearance.Options.UseBackColor = True
        Me.calcPriceCalc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPriceCalc.Properties.DisplayFormat.FormatString = "f8"
        Me.calcPriceCalc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPriceCalc.Properties.MaxLength = 20
        Me.calcPriceCalc.Properties.Precision = 8
        Me.calcPriceCalc.Size = New System.Drawing.Size(252, 40)
        ToolTipTitleItem3.Text = "Bond Price"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Key in Price and let system calculate Bond Yield (Yield will be display at the cal" &
    "culation box below)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ignore this if you wish to key in yourself" &
    ")"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.calcPriceCalc.SuperTip = SuperToolTip3
        Me.calcPriceCalc.TabIndex = 9
        '
        'calcYieldcalc
        '
        Me.calcYieldcalc.Location = New System.Drawing.Point(196, 106)
        Me.calcYieldcalc.Margin = New System.Windows.Forms.Padding(6)
        Me.calcYieldcalc.Name = "calcYieldcalc"
        Me.calcYieldcalc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcYieldcalc.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        Me.calcYieldcalc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcYieldcalc.Properties.Mask.EditMask = "p6"
        Me.calcYieldcalc.Properties.MaxLength = 9
        Me.calcYieldcalc.Properties.Precision = 8
        Me.calcYieldcalc.Size = New System.Drawing.Size(252, 40)
        ToolTipTitleItem4.Text = "Bond Yield"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Key in Yield and let system calculate Bond Price (Price will be display at the abo" &
    "ve calculation box)"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "(ignore this if you wish to key in yourself)"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.calcYieldcalc.SuperTip = SuperToolTip4
        Me.calcYieldcalc.TabIndex = 10
        Me.calcYieldcalc.TabStop = False
        '
        'LblYield
        '
        Me.LblYield.Location = New System.Drawing.Point(16, 119)
        Me.LblYield.Margin = New System.Windows.Forms.Padding(6)
        Me.LblYield.Name = "LblYield"
        Me.LblYield.Size = New System.Drawing.Size(72, 25)
        Me.LblYield.TabIndex = 15
        Me.LblYield.Text = "LblYield"
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(16, 63)
        Me.LblPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(73, 25)
        Me.LblPrice.TabIndex = 13
        Me.LblPrice.Text = "LblPrice"
        '
        'calcAccInt
        '
        Me.calcAccInt.EnterMoveNextControl = True
        Me.calcAccInt.Location = New System.Drawing.Point(208, 823)
        Me.calcAccInt.Margin = New System.Windows.Forms.Padding(6)
        Me.calcAccInt.Name = "calcAccInt"
        Me.calcAccInt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcAccInt.Properties.Appearance.Options.UseBackColor = True
        Me.calcAccInt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcAccInt.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.calcAccInt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcAccInt.Size = New System.Drawing.Size(252, 40)
        Me.calcAccInt.TabIndex = 13
        '
        'txtExcelBasis
        '
        Me.txtExcelBasis.Location = New System.Drawing.Point(208, 1233)
        Me.txtExcelBasis.Margin = New System.Windows.Forms.Padding(6)
        Me.txtExcelBasis.Name = "txtExcelBasis"
        Me.txtExcelBasis.Properties.AllowFocused = False
        Me.txtExcelBasis.Properties.ReadOnly = True
        Me.txtExcelBasis.Size = New System.Drawing.Size(252, 40)
        Me.txtExcelBasis.TabIndex = 49
        '
        'LblExcelBasis
        '
        Me.LblExcelBasis.Location = New System.Drawing.Point(28, 1246)
        Me.LblExcelBasis.Margin = New System.Windows.Forms.Padding(6)
        Me.LblExcelBasis.Name = "LblExcelBasis"
        Me.LblExcelBasis.Size = New System.Drawing.Size(122, 25)
        Me.LblExcelBasis.TabIndex = 48
        Me.LblExcelBasis.Text = "LblExcelBasis"
        '
        'btnBondSave
        '
        Me.btnBondSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBondSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBondSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnBondSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBondSave.Location = New System.Drawing.Point(1537, 3)
        Me.btnBondSave.Margin = New System.Windows.Forms.Padding(6)
        Me.btnBondSave.Name = "btnBondSave"
        Me.btnBondSave.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem6.Text = "Save Transactions"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to save the transactions shown in the grid."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnBondSave.SuperTip = SuperToolTip5
        Me.btnBondSave.TabIndex = 24
        Me.btnBondSave.Text = "btnBondSave"
        Me.btnBondSave.ToolTip = "Click to show the Unsettle transactions"
        '
        'GcBondTransaction
        '
        Me.GcBondTransaction.Controls.Add(Me.PanelControl2)
        Me.GcBondTransaction.Controls.Add(Me.lbltext)
        Me.GcBondTransaction.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcBondTransaction.Location = New System.Drawing.Point(682, 0)
        Me.GcBondTransaction.Margin = New System.Windows.Forms.Padding(6)
        Me.GcBondTransaction.Name = "GcBondTransaction"
        Me.GcBondTransaction.Size = New System.Drawing.Size(1724, 219)
        Me.GcBondTransaction.TabIndex = 51
        Me.GcBondTransaction.Text = "GcBondTransaction"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PicRefresh)
        Me.PanelControl2.Controls.Add(Me.BtnIncreaseLimit)
        Me.PanelControl2.Controls.Add(Me.BtnProRateFill)
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.btnBndOrder)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Controls.Add(Me.btnBreachLimit)
        Me.PanelControl2.Controls.Add(Me.btnBondSave)
        Me.PanelControl2.Controls.Add(Me.btnUploadedTrn)
        Me.PanelControl2.Controls.Add(Me.btnListHolding)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(3, 45)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1718, 129)
        Me.PanelControl2.TabIndex = 54
        '
        'PicRefresh
        '
        Me.PicRefresh.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicRefresh.EditValue = My.Resources.Resources.Refresh
        Me.PicRefresh.Location = New System.Drawing.Point(1271, 3)
        Me.PicRefresh.Margin = New System.Windows.Forms.Padding(6)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(74, 123)
        Me.PicRefresh.TabIndex = 108
        '
        'BtnIncreaseLimit
        '
        Me.BtnIncreaseLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnIncreaseLimit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnIncreaseLimit.ImageOptions.Image = CType(resources.GetObject("BtnIncreaseLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIncreaseLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnIncreaseLimit.Location = New System.Drawing.Point(1071, 3)
        Me.BtnIncreaseLimit.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnIncreaseLimit.Name = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Size = New System.Drawing.Size(200, 123)
        Me.BtnIncreaseLimit.TabIndex = 107
        Me.BtnIncreaseLimit.Text = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Visible = False
        '
        'BtnProRateFill
        '
        Me.BtnProRateFill.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnProRateFill.ImageOptions.Image = My.Resources.Resources.BondEntryScreen
        Me.BtnProRateFill.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnProRateFill.Location = New System.Drawing.Point(893, 3)
        Me.BtnProRateFill.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnProRateFill.Name = "BtnProRateFill"
        Me.BtnProRateFill.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem7.Text = "Printing"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to print the transactions"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.BtnProRateFill.SuperTip = SuperToolTip6
        Me.BtnProRateFill.TabIndex = 26
        Me.BtnProRateFill.TabStop = False
        Me.BtnProRateFill.Text = "BtnProRateFill"
        Me.BtnProRateFill.Visible = False
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(1349, 3)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(6)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(188, 123)
        Me.btnReset.TabIndex = 25
        Me.btnReset.Text = "btnReset"
        Me.btnReset.ToolTip = "Click here to Reset"
        '
        'btnBndOrder
        '
        Me.btnBndOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBndOrder.ImageOptions.Image = My.Resources.Resources.BondOrder
        Me.btnBndOrder.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBndOrder.Location = New System.Drawing.Point(715, 3)
        Me.btnBndOrder.Margin = New System.Windows.Forms.Padding(6)
        Me.btnBndOrder.Name = "btnBndOrder"
        Me.btnBndOrder.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem8.Text = "Printing"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to print the transactions"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.btnBndOrder.SuperTip = SuperToolTip7
        Me.btnBndOrder.TabIndex = 22
        Me.btnBndOrder.TabStop = False
        Me.btnBndOrder.Text = "btnBndOrder"
        Me.btnBndOrder.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(537, 3)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem9.Text = "Printing"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click to print the transactions"
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.btnPrint.SuperTip = SuperToolTip8
        Me.btnPrint.TabIndex = 21
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "btnPrint"
        '
        'btnBreachLimit
        '
        Me.btnBreachLimit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBreachLimit.ImageOptions.Image = My.Resources.Resources.Alert
        Me.btnBreachLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBreachLimit.Location = New System.Drawing.Point(359, 3)
        Me.btnBreachLimit.Margin = New System.Windows.Forms.Padding(6)
        Me.btnBreachLimit.Name = "btnBreachLimit"
        Me.btnBreachLimit.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem10.Text = "Breaches Transactions"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click To View The Breaches transactions detail to confirm or cancel the transact" &
    "ions"
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.btnBreachLimit.SuperTip = SuperToolTip9
        Me.btnBreachLimit.TabIndex = 20
        Me.btnBreachLimit.TabStop = False
        Me.btnBreachLimit.Text = "btnBreachLimit"
        '
        'btnUploadedTrn
        '
        Me.btnUploadedTrn.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUploadedTrn.ImageOptions.Image = My.Resources.Resources.Download
        Me.btnUploadedTrn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUploadedTrn.Location = New System.Drawing.Point(181, 3)
        Me.btnUploadedTrn.Margin = New System.Windows.Forms.Padding(6)
        Me.btnUploadedTrn.Name = "btnUploadedTrn"
        Me.btnUploadedTrn.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem11.Text = "Uploaded Transactions"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Click here to view the uploaded transactions and select the transaction you wish " &
    "to edit."
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnUploadedTrn.SuperTip = SuperToolTip10
        Me.btnUploadedTrn.TabIndex = 19
        Me.btnUploadedTrn.Text = "btnUploadedTrn"
        '
        'btnListHolding
        '
        Me.btnListHolding.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListHolding.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnListHolding.ImageOptions.Image = My.Resources.Resources.List
        Me.btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListHolding.Location = New System.Drawing.Point(3, 3)
        Me.btnListHolding.Margin = New System.Windows.Forms.Padding(6)
        Me.btnListHolding.Name = "btnListHolding"
        Me.btnListHolding.Size = New System.Drawing.Size(178, 123)
        ToolTipTitleItem12.Text = "Holding Listing"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click to show all the Fund hold this stock"
        SuperToolTip11.Items.Add(ToolTipTitleItem12)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.btnListHolding.SuperTip = SuperToolTip11
        Me.btnListHolding.TabIndex = 18
        Me.btnListHolding.Text = "btnListHolding"
        '
        'lbltext
        '
        Me.lbltext.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltext.Appearance.Options.UseFont = True
        Me.lbltext.Location = New System.Drawing.Point(12, 190)
        Me.lbltext.Margin = New System.Windows.Forms.Padding(6)
        Me.lbltext.Name = "lbltext"
        Me.lbltext.Size = New System.Drawing.Size(48, 22)
        Me.lbltext.TabIndex = 51
        Me.lbltext.Text = "lbltext"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcBondPurchase)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(682, 219)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1724, 856)
        Me.PanelControl1.TabIndex = 52
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.MmEditRemark)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1718, 88)
        Me.PanelControl3.TabIndex = 83
        '
        'MmEditRemark
        '
        Me.MmEditRemark.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MmEditRemark.Location = New System.Drawing.Point(197, 3)
        Me.MmEditRemark.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.MmEditRemark.Name = "MmEditRemark"
        Me.MmEditRemark.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MmEditRemark.Properties.Appearance.Options.UseFont = True
        Me.MmEditRemark.Size = New System.Drawing.Size(1518, 82)
        Me.MmEditRemark.TabIndex = 16
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.LabelControlRemark)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(3, 3)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(194, 82)
        Me.PanelControl4.TabIndex = 82
        '
        'LabelControlRemark
        '
        Me.LabelControlRemark.Location = New System.Drawing.Point(36, 37)
        Me.LabelControlRemark.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControlRemark.Name = "LabelControlRemark"
        Me.LabelControlRemark.Size = New System.Drawing.Size(188, 25)
        Me.LabelControlRemark.TabIndex = 81
        Me.LabelControlRemark.Text = "LabelControlRemark"
        '
        'LinkPrintApproval
        '
        Me.LinkPrintApproval.Component = Me.gcBondPurchase
        Me.LinkPrintApproval.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.LinkPrintApproval.PrintingSystemBase = Me.PrintingSystem1
        '
        'UcRBBondTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GcBondTransaction)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "UcRBBondTransaction"
        Me.Size = New System.Drawing.Size(2406, 1075)
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondPurchaseView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInvType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPricetoClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RCalcEditYieldtoClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondSellView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSellUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSellPtoClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditSellCYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditCYield, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditPtoClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSellInvType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEditInvType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondEditView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSysDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSysDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBuyYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTranMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCapitalValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBndStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTtlFaceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.GcBondDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcBondDetails.ResumeLayout(False)
        Me.GcBondDetails.PerformLayout()
        CType(Me.TxtTotalFaceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBNDType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcCoupon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDealerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrossTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLongTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCalculation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCalculation.ResumeLayout(False)
        Me.grpCalculation.PerformLayout()
        CType(Me.calcPriceCalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcYieldcalc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcAccInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExcelBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcBondTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcBondTransaction.ResumeLayout(False)
        Me.GcBondTransaction.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PicRefresh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.MmEditRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
