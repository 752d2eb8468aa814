Partial Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUPFrChargeAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBreachID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatusDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPRSContributeType = New FendarenControls.FendarenLookUpEdit()
        Me.lblOrderID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbAccountCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSettleMethod = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSettleMethod = New FendarenControls.FendarenLookUpEdit()
        Me.lblNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.chkFullRedeem = New DevExpress.XtraEditors.CheckEdit()
        Me.calcUpfChargeAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcUpfChargeRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblActualDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblUpfChargeRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCommAdjustment = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.lblExpSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.lblUpfrontRebate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBankAccNo = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCampaignCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtEPFTransactionCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblBankCharges = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.calcBaseCommAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.txtReleaseControl = New DevExpress.XtraEditors.TextEdit()
        Me.lblAccountCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBaseCommAmt = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferenceId = New DevExpress.XtraEditors.TextEdit()
        Me.calcBankCharges = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtActualCommRate = New System.Windows.Forms.TextBox()
        Me.calcUpfRebate = New DevExpress.XtraEditors.CalcEdit()
        Me.txtCpgCommRate = New System.Windows.Forms.TextBox()
        Me.dtpExpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtCpgUpFrontRate = New System.Windows.Forms.TextBox()
        Me.calcCommAdj = New DevExpress.XtraEditors.CalcEdit()
        Me.txtBaseCommRate = New System.Windows.Forms.TextBox()
        Me.dtpActualSettle = New DevExpress.XtraEditors.DateEdit()
        Me.txtActualUpfRate = New System.Windows.Forms.TextBox()
        Me.lblUpfrontChargeAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcTotCommAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblChequeNumber = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrnCode = New DevExpress.XtraEditors.LabelControl()
        Me.calcCpgCommAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.txtChequeNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblCpgCommAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblGrossProceed = New DevExpress.XtraEditors.LabelControl()
        Me.LblTotalUpfront = New DevExpress.XtraEditors.LabelControl()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.calcTotUpfCharge = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPlan = New DevExpress.XtraEditors.LabelControl()
        Me.calcCpgUpfrontAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCpgUpFrontAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcOrderPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblUpfrontGST = New DevExpress.XtraEditors.LabelControl()
        Me.lblCampaign = New DevExpress.XtraEditors.LabelControl()
        Me.CalcUpfrontGSTAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.calcOrderUnits = New DevExpress.XtraEditors.CalcEdit()
        Me.lblOrderUnits = New DevExpress.XtraEditors.LabelControl()
        Me.txtOrderID = New DevExpress.XtraEditors.TextEdit()
        Me.lblOrderPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtChargeCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTrnCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcNetInvAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.RGInvestMode = New DevExpress.XtraEditors.RadioGroup()
        Me.calcProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.lblInvestMode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.ListBreachDetails = New DevExpress.XtraEditors.ListBoxControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ListRemarks = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddToGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.calcETotalAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.calcETotalUnits = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEChequeNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbEAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbEFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbEAccountCode = New FendarenControls.FendarenLookUpEdit()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEReset = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.gcOrderList = New DevExpress.XtraGrid.GridControl()
        Me.gvOrderList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RPBtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gccOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccountCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOriAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFullRedeem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccActSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUPFrCharRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotUPFrCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTotCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReferenceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReleaseControl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEPFTransactionCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgUpfrontAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCampaignCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCommRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccChargeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCommAdj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleReconKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqUTFOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnit2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderProceed2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSwitchFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTransferFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPRSContributeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DxValidateOrder = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxValidateTranType = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPRSContributeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccountCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettleMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFullRedeem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUpfChargeAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUpfChargeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCampaignCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEPFTransactionCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcBaseCommAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReleaseControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcBankCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUpfRebate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpExpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCommAdj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpActualSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpActualSettle.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotCommAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCpgCommAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChequeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotUpfCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCpgUpfrontAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcOrderPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUpfrontGSTAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcOrderUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChargeCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNetInvAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RGInvestMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.ListBreachDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ListRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.dtpEEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.calcETotalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcETotalUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEChequeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEAccountCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.gcOrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPBtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidateOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidateTranType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "Proceed"
        Me.gccNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetProceed.FieldName = "NetProceed"
        Me.gccNetProceed.MinWidth = 23
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.OptionsColumn.AllowEdit = False
        Me.gccNetProceed.OptionsColumn.ReadOnly = True
        Me.gccNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n2}")})
        Me.gccNetProceed.Width = 87
        '
        'gccUPFrChargeAmt
        '
        Me.gccUPFrChargeAmt.Caption = "UpfrontCharge"
        Me.gccUPFrChargeAmt.FieldName = "UpfrontCharge"
        Me.gccUPFrChargeAmt.MinWidth = 23
        Me.gccUPFrChargeAmt.Name = "gccUPFrChargeAmt"
        Me.gccUPFrChargeAmt.Width = 87
        '
        'gccBaseCommAmt
        '
        Me.gccBaseCommAmt.Caption = "Base Comm Amt"
        Me.gccBaseCommAmt.FieldName = "BaseCommAmt"
        Me.gccBaseCommAmt.MinWidth = 23
        Me.gccBaseCommAmt.Name = "gccBaseCommAmt"
        Me.gccBaseCommAmt.Width = 87
        '
        'gccBankCharges
        '
        Me.gccBankCharges.Caption = "Bank Charges"
        Me.gccBankCharges.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBankCharges.FieldName = "BankCharges"
        Me.gccBankCharges.MinWidth = 23
        Me.gccBankCharges.Name = "gccBankCharges"
        Me.gccBankCharges.OptionsColumn.AllowEdit = False
        Me.gccBankCharges.OptionsColumn.ReadOnly = True
        Me.gccBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", "{0:n2}")})
        Me.gccBankCharges.Visible = True
        Me.gccBankCharges.VisibleIndex = 20
        Me.gccBankCharges.Width = 87
        '
        'gccUpfrontRebate
        '
        Me.gccUpfrontRebate.Caption = "UpfrontRebate"
        Me.gccUpfrontRebate.FieldName = "UpfrontRebate"
        Me.gccUpfrontRebate.MinWidth = 23
        Me.gccUpfrontRebate.Name = "gccUpfrontRebate"
        Me.gccUpfrontRebate.Width = 87
        '
        'gccNetInvAmt
        '
        Me.gccNetInvAmt.Caption = "Net Inv. Amount"
        Me.gccNetInvAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetInvAmt.FieldName = "NetInvAmt"
        Me.gccNetInvAmt.MinWidth = 23
        Me.gccNetInvAmt.Name = "gccNetInvAmt"
        Me.gccNetInvAmt.OptionsColumn.AllowEdit = False
        Me.gccNetInvAmt.OptionsColumn.ReadOnly = True
        Me.gccNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", "{0:n2}")})
        Me.gccNetInvAmt.Visible = True
        Me.gccNetInvAmt.VisibleIndex = 22
        Me.gccNetInvAmt.Width = 87
        '
        'gccOrderUnits
        '
        Me.gccOrderUnits.Caption = "Units"
        Me.gccOrderUnits.FieldName = "TranUnit"
        Me.gccOrderUnits.MinWidth = 23
        Me.gccOrderUnits.Name = "gccOrderUnits"
        Me.gccOrderUnits.OptionsColumn.AllowEdit = False
        Me.gccOrderUnits.OptionsColumn.ReadOnly = True
        Me.gccOrderUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", "{0:n2}")})
        Me.gccOrderUnits.Visible = True
        Me.gccOrderUnits.VisibleIndex = 10
        Me.gccOrderUnits.Width = 87
        '
        'gccBreachID
        '
        Me.gccBreachID.Caption = "Breach ID"
        Me.gccBreachID.FieldName = "qBreachID"
        Me.gccBreachID.MinWidth = 23
        Me.gccBreachID.Name = "gccBreachID"
        Me.gccBreachID.OptionsColumn.AllowEdit = False
        Me.gccBreachID.OptionsColumn.ReadOnly = True
        Me.gccBreachID.Visible = True
        Me.gccBreachID.VisibleIndex = 26
        Me.gccBreachID.Width = 87
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "Uploaded"
        Me.gccStatus.FieldName = "Uploaded"
        Me.gccStatus.MinWidth = 23
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.Width = 87
        '
        'gccStatusDesc
        '
        Me.gccStatusDesc.Caption = "StatusDesc"
        Me.gccStatusDesc.FieldName = "StatusDesc"
        Me.gccStatusDesc.MinWidth = 23
        Me.gccStatusDesc.Name = "gccStatusDesc"
        Me.gccStatusDesc.OptionsColumn.AllowEdit = False
        Me.gccStatusDesc.OptionsColumn.ReadOnly = True
        Me.gccStatusDesc.Visible = True
        Me.gccStatusDesc.VisibleIndex = 1
        Me.gccStatusDesc.Width = 87
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1503, 853)
        Me.SplitContainerControl1.SplitterPosition = 873
        Me.SplitContainerControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 66)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(873, 787)
        Me.PanelControl2.TabIndex = 2
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Sylfaen", 10.0!)
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(873, 787)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(871, 753)
        Me.XtraTabPage1.Text = "Order Mode"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl7)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(871, 753)
        Me.PanelControl3.TabIndex = 0
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.PanelControl5)
        Me.PanelControl7.Controls.Add(Me.PanelControl6)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(871, 675)
        Me.PanelControl7.TabIndex = 2
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(871, 559)
        Me.PanelControl5.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.cmbCPCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbPRSContributeType)
        Me.XtraScrollableControl1.Controls.Add(Me.lblOrderID)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbAgentCode)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpTradeDate)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbAccountCode)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpValueDate)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbFundCode)
        Me.XtraScrollableControl1.Controls.Add(Me.lblSettleMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbSettleMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.lblNetProceed)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFullRedeem)
        Me.XtraScrollableControl1.Controls.Add(Me.calcUpfChargeAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.calcUpfChargeRate)
        Me.XtraScrollableControl1.Controls.Add(Me.lblActualDate)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUpfChargeRate)
        Me.XtraScrollableControl1.Controls.Add(Me.lblCommAdjustment)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl1.Controls.Add(Me.lblExpSettleDate)
        Me.XtraScrollableControl1.Controls.Add(Me.mmRemarks)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUpfrontRebate)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbBankAccNo)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbCampaignCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl14)
        Me.XtraScrollableControl1.Controls.Add(Me.lblAgentCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtEPFTransactionCode)
        Me.XtraScrollableControl1.Controls.Add(Me.lblBankCharges)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl1.Controls.Add(Me.calcBaseCommAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.txtReleaseControl)
        Me.XtraScrollableControl1.Controls.Add(Me.lblAccountCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl11)
        Me.XtraScrollableControl1.Controls.Add(Me.lblBaseCommAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.txtReferenceId)
        Me.XtraScrollableControl1.Controls.Add(Me.calcBankCharges)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl10)
        Me.XtraScrollableControl1.Controls.Add(Me.lblFundCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtActualCommRate)
        Me.XtraScrollableControl1.Controls.Add(Me.calcUpfRebate)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCpgCommRate)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpExpSettleDate)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCpgUpFrontRate)
        Me.XtraScrollableControl1.Controls.Add(Me.calcCommAdj)
        Me.XtraScrollableControl1.Controls.Add(Me.txtBaseCommRate)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpActualSettle)
        Me.XtraScrollableControl1.Controls.Add(Me.txtActualUpfRate)
        Me.XtraScrollableControl1.Controls.Add(Me.lblUpfrontChargeAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.calcTotCommAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.lblChequeNumber)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl13)
        Me.XtraScrollableControl1.Controls.Add(Me.lblTrnCode)
        Me.XtraScrollableControl1.Controls.Add(Me.calcCpgCommAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.txtChequeNo)
        Me.XtraScrollableControl1.Controls.Add(Me.lblCpgCommAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.lblGrossProceed)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTotalUpfront)
        Me.XtraScrollableControl1.Controls.Add(Me.lblValueDate)
        Me.XtraScrollableControl1.Controls.Add(Me.calcTotUpfCharge)
        Me.XtraScrollableControl1.Controls.Add(Me.lblPlan)
        Me.XtraScrollableControl1.Controls.Add(Me.calcCpgUpfrontAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.lblTradeDate)
        Me.XtraScrollableControl1.Controls.Add(Me.lblCpgUpFrontAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.calcOrderPrice)
        Me.XtraScrollableControl1.Controls.Add(Me.LblUpfrontGST)
        Me.XtraScrollableControl1.Controls.Add(Me.lblCampaign)
        Me.XtraScrollableControl1.Controls.Add(Me.CalcUpfrontGSTAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.calcOrderUnits)
        Me.XtraScrollableControl1.Controls.Add(Me.lblOrderUnits)
        Me.XtraScrollableControl1.Controls.Add(Me.txtOrderID)
        Me.XtraScrollableControl1.Controls.Add(Me.lblOrderPrice)
        Me.XtraScrollableControl1.Controls.Add(Me.txtChargeCode)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbTrnCode)
        Me.XtraScrollableControl1.Controls.Add(Me.calcNetInvAmt)
        Me.XtraScrollableControl1.Controls.Add(Me.RGInvestMode)
        Me.XtraScrollableControl1.Controls.Add(Me.calcProceed)
        Me.XtraScrollableControl1.Controls.Add(Me.lblInvestMode)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(871, 559)
        Me.XtraScrollableControl1.TabIndex = 182
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(163, 534)
        Me.cmbCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Text
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.PopupWidth = 525
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCPCode.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem1.Text = "Bank Account No"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Bank Account No"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbCPCode.SuperTip = SuperToolTip1
        Me.cmbCPCode.TabIndex = 185
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(20, 538)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl16.TabIndex = 184
        Me.LabelControl16.Text = "Counter Party:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(20, 358)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(133, 16)
        Me.LabelControl15.TabIndex = 182
        Me.LabelControl15.Text = "PRS Contribution Type:"
        '
        'cmbPRSContributeType
        '
        Me.cmbPRSContributeType.Location = New System.Drawing.Point(163, 354)
        Me.cmbPRSContributeType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPRSContributeType.Name = "cmbPRSContributeType"
        Me.cmbPRSContributeType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbPRSContributeType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPRSContributeType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPRSContributeType.Properties.DropDownRows = 8
        Me.cmbPRSContributeType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Text
        Me.cmbPRSContributeType.Properties.HotTrackItems = False
        Me.cmbPRSContributeType.Properties.NullText = ""
        Me.cmbPRSContributeType.Properties.PopupWidth = 408
        Me.cmbPRSContributeType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPRSContributeType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbPRSContributeType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPRSContributeType.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem2.Text = "Bank Account No"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select Bank Account No"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbPRSContributeType.SuperTip = SuperToolTip2
        Me.cmbPRSContributeType.TabIndex = 183
        '
        'lblOrderID
        '
        Me.lblOrderID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOrderID.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblOrderID.Appearance.Options.UseFont = True
        Me.lblOrderID.Appearance.Options.UseForeColor = True
        Me.lblOrderID.Location = New System.Drawing.Point(20, 18)
        Me.lblOrderID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOrderID.Name = "lblOrderID"
        Me.lblOrderID.Size = New System.Drawing.Size(72, 17)
        Me.lblOrderID.TabIndex = 161
        Me.lblOrderID.Text = "lblOrderID"
        '
        'cmbAgentCode
        '
        Me.cmbAgentCode.Enabled = False
        Me.cmbAgentCode.Location = New System.Drawing.Point(163, 185)
        Me.cmbAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAgentCode.Name = "cmbAgentCode"
        Me.cmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentCode.Properties.DropDownRows = 8
        Me.cmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Text
        Me.cmbAgentCode.Properties.HotTrackItems = False
        Me.cmbAgentCode.Properties.NullText = ""
        Me.cmbAgentCode.Properties.PopupWidth = 408
        Me.cmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAgentCode.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem3.Text = "Bank Account No"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Bank Account No"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbAgentCode.SuperTip = SuperToolTip3
        Me.cmbAgentCode.TabIndex = 181
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(163, 43)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(130, 22)
        ToolTipTitleItem4.Text = "Trade Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Enter Trade Date"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpTradeDate.SuperTip = SuperToolTip4
        Me.dtpTradeDate.TabIndex = 104
        '
        'cmbAccountCode
        '
        Me.cmbAccountCode.Location = New System.Drawing.Point(163, 156)
        Me.cmbAccountCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAccountCode.Name = "cmbAccountCode"
        Me.cmbAccountCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAccountCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAccountCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAccountCode.Properties.DropDownRows = 8
        Me.cmbAccountCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Text
        Me.cmbAccountCode.Properties.HotTrackItems = False
        Me.cmbAccountCode.Properties.NullText = ""
        Me.cmbAccountCode.Properties.PopupWidth = 408
        Me.cmbAccountCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAccountCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAccountCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAccountCode.Size = New System.Drawing.Size(172, 22)
        ToolTipTitleItem5.Text = "Bank Account No"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Select Bank Account No"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbAccountCode.SuperTip = SuperToolTip5
        Me.cmbAccountCode.TabIndex = 180
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(163, 71)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
