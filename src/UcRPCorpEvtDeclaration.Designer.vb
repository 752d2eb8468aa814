Partial Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPCorpEvtDeclaration))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.XtraTabCorpEvt = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageCorpEvtEntry = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.GrpCorpEvtRights = New DevExpress.XtraEditors.GroupControl()
        Me.CmbEntStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.ChkEntCode = New DevExpress.XtraEditors.CheckEdit()
        Me.txtEntStockName = New DevExpress.XtraEditors.TextEdit()
        Me.txtExePrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblRightEntStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtEntStockDesc = New DevExpress.XtraEditors.TextEdit()
        Me.lblRightEntStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRightEntDesc = New DevExpress.XtraEditors.LabelControl()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblExeConvPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.GrpCorpEvtRatio = New DevExpress.XtraEditors.GroupControl()
        Me.lblTotalUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lblNewHoldingWillBe = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFor2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBonusUnits = New DevExpress.XtraEditors.LabelControl()
        Me.lblYouWillGet = New DevExpress.XtraEditors.LabelControl()
        Me.lblFor = New DevExpress.XtraEditors.LabelControl()
        Me.txtRatio = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalUnit1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOldUnit2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtNewBonusUnit1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtOldUnit = New DevExpress.XtraEditors.TextEdit()
        Me.RadioGroupRatio = New DevExpress.XtraEditors.RadioGroup()
        Me.GrpCorpEvtDetail = New DevExpress.XtraEditors.GroupControl()
        Me.cboHoldBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblHoldingBasis = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.lblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrentEntryMode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSwitch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnn = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbEvtDeclareID = New FendarenControls.FendarenLookUpEdit()
        Me.ChkNewEvt = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTranDescription = New DevExpress.XtraEditors.LabelControl()
        Me.dtExDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtDeclareDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtTranDesc = New DevExpress.XtraEditors.TextEdit()
        Me.CmbTranCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.CmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.lblExeTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblDeclarationDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblTransactionCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblEvtDeclareID = New DevExpress.XtraEditors.LabelControl()
        Me.GrpCorpEvtRounding = New DevExpress.XtraEditors.GroupControl()
        Me.TxtRegistrationMoney = New DevExpress.XtraEditors.TextEdit()
        Me.lblRegistrationMoney = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEditRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.cboRoundingDecPoint = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboRoundingOpt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundingDecPoint = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundingOption = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCorpNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCorpSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpCorpEvtDiv = New DevExpress.XtraEditors.GroupControl()
        Me.ChkByGrossProceed = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkAllowReinvestDt1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkAllow0Tax = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbCurr = New FendarenControls.FendarenLookUpEdit()
        Me.LblSettCurr = New DevExpress.XtraEditors.LabelControl()
        Me.LblReinvestmentDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtReinvestmentDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtReinvestPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblReinvestPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblOthDivFeeRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtOthDivFeeRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblTaxRateInPercent = New DevExpress.XtraEditors.LabelControl()
        Me.txtDividendRate = New DevExpress.XtraEditors.TextEdit()
        Me.txtTax = New DevExpress.XtraEditors.TextEdit()
        Me.txtTEDividendRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblTaxExempDivCents = New DevExpress.XtraEditors.LabelControl()
        Me.lblGrossDividendCents = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPageCorpEvtPreview = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlCorp = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewAfCorp = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbAfCorpEvt = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gcAfCorpFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpTranUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpFreezeChecker = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcAfCorpTranCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpHolding = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCostFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpPrevUFV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpPRevCostFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpPrevCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpTaxAProceed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpTaxExProceed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpGrossProceed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpOthCharges = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpNetProceed = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpExRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpIncomePur = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCustFeeFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCustFeeCC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpVAT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpVATF = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gcAfCorpCustCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridControlCurrent = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbCurrHolding = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitFaceValue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCostSC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCostFC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.XtraTabCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabCorpEvt.SuspendLayout()
        Me.XtraTabPageCorpEvtEntry.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlLeft.SuspendLayout()
        CType(Me.GrpCorpEvtRights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtRights.SuspendLayout()
        CType(Me.CmbEntStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkEntCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntStockDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCorpEvtRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtRatio.SuspendLayout()
        CType(Me.txtRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalUnit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldUnit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewBonusUnit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOldUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCorpEvtDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtDetail.SuspendLayout()
        CType(Me.cboHoldBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEvtDeclareID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNewEvt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeclareDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeclareDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTranDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCorpEvtRounding, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtRounding.SuspendLayout()
        CType(Me.TxtRegistrationMoney.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRoundingDecPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRoundingOpt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlButton.SuspendLayout()
        CType(Me.GrpCorpEvtDiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCorpEvtDiv.SuspendLayout()
        CType(Me.ChkByGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAllowReinvestDt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAllow0Tax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReinvestmentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReinvestmentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReinvestPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOthDivFeeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDividendRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTEDividendRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageCorpEvtPreview.SuspendLayout()
        CType(Me.GridControlCorp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAfCorp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabCorpEvt
        '
        Me.XtraTabCorpEvt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabCorpEvt.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabCorpEvt.Margin = New System.Windows.Forms.Padding(6)
        Me.XtraTabCorpEvt.Name = "XtraTabCorpEvt"
        Me.XtraTabCorpEvt.SelectedTabPage = Me.XtraTabPageCorpEvtEntry
        Me.XtraTabCorpEvt.Size = New System.Drawing.Size(2720, 1154)
        Me.XtraTabCorpEvt.TabIndex = 19
        Me.XtraTabCorpEvt.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageCorpEvtEntry, Me.XtraTabPageCorpEvtPreview})
        '
        'XtraTabPageCorpEvtEntry
        '
        Me.XtraTabPageCorpEvtEntry.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPageCorpEvtEntry.Margin = New System.Windows.Forms.Padding(6)
        Me.XtraTabPageCorpEvtEntry.Name = "XtraTabPageCorpEvtEntry"
        Me.XtraTabPageCorpEvtEntry.Size = New System.Drawing.Size(2716, 1109)
        Me.XtraTabPageCorpEvtEntry.Text = "XtraTabPageCorpEvtEntry"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.AutoScroll = True
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.PanelControlLeft)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.AutoScroll = True
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrpCorpEvtRounding)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControlButton)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrpCorpEvtDiv)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(2716, 1109)
        Me.SplitContainerControl1.SplitterPosition = 1550
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControlLeft
        '
        Me.PanelControlLeft.Controls.Add(Me.GrpCorpEvtRights)
        Me.PanelControlLeft.Controls.Add(Me.GrpCorpEvtRatio)
        Me.PanelControlLeft.Controls.Add(Me.GrpCorpEvtDetail)
        Me.PanelControlLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlLeft.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControlLeft.Name = "PanelControlLeft"
        Me.PanelControlLeft.Size = New System.Drawing.Size(1550, 1109)
        Me.PanelControlLeft.TabIndex = 2
        '
        'GrpCorpEvtRights
        '
        Me.GrpCorpEvtRights.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.GrpCorpEvtRights.Controls.Add(Me.CmbEntStockCode)
        Me.GrpCorpEvtRights.Controls.Add(Me.ChkEntCode)
        Me.GrpCorpEvtRights.Controls.Add(Me.txtEntStockName)
        Me.GrpCorpEvtRights.Controls.Add(Me.txtExePrice)
        Me.GrpCorpEvtRights.Controls.Add(Me.lblRightEntStockCode)
        Me.GrpCorpEvtRights.Controls.Add(Me.txtEntStockDesc)
        Me.GrpCorpEvtRights.Controls.Add(Me.lblRightEntStockName)
        Me.GrpCorpEvtRights.Controls.Add(Me.lblRightEntDesc)
        Me.GrpCorpEvtRights.Controls.Add(Me.dtMaturityDate)
        Me.GrpCorpEvtRights.Controls.Add(Me.lblExeConvPrice)
        Me.GrpCorpEvtRights.Controls.Add(Me.lblMaturityDate)
        Me.GrpCorpEvtRights.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCorpEvtRights.Location = New System.Drawing.Point(3, 703)
        Me.GrpCorpEvtRights.Margin = New System.Windows.Forms.Padding(6)
        Me.GrpCorpEvtRights.Name = "GrpCorpEvtRights"
        Me.GrpCorpEvtRights.Size = New System.Drawing.Size(1544, 403)
        Me.GrpCorpEvtRights.TabIndex = 77
        Me.GrpCorpEvtRights.Text = "GrpCorpEvtRights"
        '
        'CmbEntStockCode
        '
        Me.CmbEntStockCode.Location = New System.Drawing.Point(508, 56)
        Me.CmbEntStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbEntStockCode.Name = "CmbEntStockCode"
        Me.CmbEntStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEntStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEntStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEntStockCode.Properties.DropDownRows = 8
        Me.CmbEntStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbEntStockCode.Properties.HotTrackItems = False
        Me.CmbEntStockCode.Properties.NullText = ""
        Me.CmbEntStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEntStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEntStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEntStockCode.Size = New System.Drawing.Size(300, 40)
        Me.CmbEntStockCode.TabIndex = 14
        '
        'ChkEntCode
        '
        Me.ChkEntCode.Location = New System.Drawing.Point(852, 56)
        Me.ChkEntCode.Margin = New System.Windows.Forms.Padding(6)
        Me.ChkEntCode.Name = "ChkEntCode"
        Me.ChkEntCode.Properties.Caption = "ChkEntCode"
        Me.ChkEntCode.Size = New System.Drawing.Size(268, 36)
        Me.ChkEntCode.TabIndex = 15
        '
        'txtEntStockName
        '
        Me.txtEntStockName.Location = New System.Drawing.Point(508, 106)
        Me.txtEntStockName.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEntStockName.Name = "txtEntStockName"
        Me.txtEntStockName.Size = New System.Drawing.Size(300, 40)
        Me.txtEntStockName.TabIndex = 16
        '
        'txtExePrice
        '
        Me.txtExePrice.Location = New System.Drawing.Point(1116, 106)
        Me.txtExePrice.Margin = New System.Windows.Forms.Padding(6)
        Me.txtExePrice.Name = "txtExePrice"
        Me.txtExePrice.Properties.Mask.BeepOnError = True
        Me.txtExePrice.Properties.Mask.EditMask = "#,###,##0.00##########;<<#,###,##0.00##########>>"
        Me.txtExePrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtExePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtExePrice.Size = New System.Drawing.Size(200, 40)
        Me.txtExePrice.TabIndex = 18
        '
        'lblRightEntStockCode
        '
        Me.lblRightEntStockCode.Location = New System.Drawing.Point(164, 62)
        Me.lblRightEntStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRightEntStockCode.Name = "lblRightEntStockCode"
        Me.lblRightEntStockCode.Size = New System.Drawing.Size(199, 25)
        Me.lblRightEntStockCode.TabIndex = 115
        Me.lblRightEntStockCode.Text = "lblRightEntStockCode"
        '
        'txtEntStockDesc
        '
        Me.txtEntStockDesc.Location = New System.Drawing.Point(508, 156)
        Me.txtEntStockDesc.Margin = New System.Windows.Forms.Padding(6)
        Me.txtEntStockDesc.Name = "txtEntStockDesc"
        Me.txtEntStockDesc.Size = New System.Drawing.Size(300, 40)
        Me.txtEntStockDesc.TabIndex = 17
        '
        'lblRightEntStockName
        '
        Me.lblRightEntStockName.Location = New System.Drawing.Point(164, 112)
        Me.lblRightEntStockName.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRightEntStockName.Name = "lblRightEntStockName"
        Me.lblRightEntStockName.Size = New System.Drawing.Size(206, 25)
        Me.lblRightEntStockName.TabIndex = 116
        Me.lblRightEntStockName.Text = "lblRightEntStockName"
        '
        'lblRightEntDesc
        '
        Me.lblRightEntDesc.Location = New System.Drawing.Point(164, 162)
        Me.lblRightEntDesc.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRightEntDesc.Name = "lblRightEntDesc"
        Me.lblRightEntDesc.Size = New System.Drawing.Size(146, 25)
        Me.lblRightEntDesc.TabIndex = 117
        Me.lblRightEntDesc.Text = "lblRightEntDesc"
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(1116, 156)
        Me.dtMaturityDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMaturityDate.Size = New System.Drawing.Size(200, 40)
        Me.dtMaturityDate.TabIndex = 19
        '
        'lblExeConvPrice
        '
        Me.lblExeConvPrice.Location = New System.Drawing.Point(856, 112)
        Me.lblExeConvPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.lblExeConvPrice.Name = "lblExeConvPrice"
        Me.lblExeConvPrice.Size = New System.Drawing.Size(147, 25)
        Me.lblExeConvPrice.TabIndex = 118
        Me.lblExeConvPrice.Text = "lblExeConvPrice"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(856, 162)
        Me.lblMaturityDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(141, 25)
        Me.lblMaturityDate.TabIndex = 119
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'GrpCorpEvtRatio
        '
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblTotalUnits)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblNewHoldingWillBe)
        Me.GrpCorpEvtRatio.Controls.Add(Me.LabelControl22)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblFor2)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblBonusUnits)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblYouWillGet)
        Me.GrpCorpEvtRatio.Controls.Add(Me.lblFor)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtRatio)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtTotalUnit1)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtOldUnit2)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtNewBonusUnit1)
        Me.GrpCorpEvtRatio.Controls.Add(Me.txtOldUnit)
        Me.GrpCorpEvtRatio.Controls.Add(Me.RadioGroupRatio)
        Me.GrpCorpEvtRatio.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpCorpEvtRatio.Location = New System.Drawing.Point(3, 472)
        Me.GrpCorpEvtRatio.Margin = New System.Windows.Forms.Padding(6)
        Me.GrpCorpEvtRatio.Name = "GrpCorpEvtRatio"
        Me.GrpCorpEvtRatio.Size = New System.Drawing.Size(1544, 231)
        Me.GrpCorpEvtRatio.TabIndex = 76
        Me.GrpCorpEvtRatio.Text = "GrpCorpEvtRatio"
        '
        'lblTotalUnits
        '
        Me.lblTotalUnits.Location = New System.Drawing.Point(1336, 119)
        Me.lblTotalUnits.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTotalUnits.Name = "lblTotalUnits"
        Me.lblTotalUnits.Size = New System.Drawing.Size(115, 25)
        Me.lblTotalUnits.TabIndex = 74
        Me.lblTotalUnits.Text = "lblTotalUnits"
        '
        'lblNewHoldingWillBe
        '
        Me.lblNewHoldingWillBe.Location = New System.Drawing.Point(862, 119)
        Me.lblNewHoldingWillBe.Margin = New System.Windows.Forms.Padding(6)
        Me.lblNewHoldingWillBe.Name = "lblNewHoldingWillBe"
        Me.lblNewHoldingWillBe.Size = New System.Drawing.Size(192, 25)
        Me.lblNewHoldingWillBe.TabIndex = 73
        Me.lblNewHoldingWillBe.Text = "lblNewHoldingWillBe"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(522, 167)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(47, 25)
        Me.LabelControl22.TabIndex = 72
        Me.LabelControl22.Text = "Ratio"
        '
        'lblFor2
        '
        Me.lblFor2.Location = New System.Drawing.Point(522, 119)
        Me.lblFor2.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFor2.Name = "lblFor2"
        Me.lblFor2.Size = New System.Drawing.Size(63, 25)
        Me.lblFor2.TabIndex = 67
        Me.lblFor2.Text = "lblFor2"
        '
        'lblBonusUnits
        '
        Me.lblBonusUnits.Location = New System.Drawing.Point(1208, 69)
        Me.lblBonusUnits.Margin = New System.Windows.Forms.Padding(6)
        Me.lblBonusUnits.Name = "lblBonusUnits"
        Me.lblBonusUnits.Size = New System.Drawing.Size(126, 25)
        Me.lblBonusUnits.TabIndex = 66
        Me.lblBonusUnits.Text = "lblBonusUnits"
        '
        'lblYouWillGet
        '
        Me.lblYouWillGet.Location = New System.Drawing.Point(862, 69)
        Me.lblYouWillGet.Margin = New System.Windows.Forms.Padding(6)
        Me.lblYouWillGet.Name = "lblYouWillGet"
        Me.lblYouWillGet.Size = New System.Drawing.Size(123, 25)
        Me.lblYouWillGet.TabIndex = 65
        Me.lblYouWillGet.Text = "lblYouWillGet"
        '
        'lblFor
        '
        Me.lblFor.Location = New System.Drawing.Point(522, 75)
        Me.lblFor.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFor.Name = "lblFor"
        Me.lblFor.Size = New System.Drawing.Size(52, 25)
        Me.lblFor.TabIndex = 9
        Me.lblFor.Text = "lblFor"
        '
        'txtRatio
        '
        Me.txtRatio.Location = New System.Drawing.Point(592, 162)
        Me.txtRatio.Margin = New System.Windows.Forms.Padding(6)
        Me.txtRatio.Name = "txtRatio"
        Me.txtRatio.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRatio.Properties.Appearance.Options.UseBackColor = True
        Me.txtRatio.Properties.Mask.BeepOnError = True
        Me.txtRatio.Properties.Mask.EditMask = "f18"
        Me.txtRatio.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtRatio.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRatio.Size = New System.Drawing.Size(260, 40)
        Me.txtRatio.TabIndex = 13
        '
        'txtTotalUnit1
        '
        Me.txtTotalUnit1.Location = New System.Drawing.Point(1124, 112)
        Me.txtTotalUnit1.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTotalUnit1.Name = "txtTotalUnit1"
        Me.txtTotalUnit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTotalUnit1.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalUnit1.Properties.Mask.BeepOnError = True
        Me.txtTotalUnit1.Properties.Mask.EditMask = "f12"
        Me.txtTotalUnit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTotalUnit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTotalUnit1.Size = New System.Drawing.Size(200, 40)
        Me.txtTotalUnit1.TabIndex = 12
        '
        'txtOldUnit2
        '
        Me.txtOldUnit2.Location = New System.Drawing.Point(592, 112)
        Me.txtOldUnit2.Margin = New System.Windows.Forms.Padding(6)
        Me.txtOldUnit2.Name = "txtOldUnit2"
        Me.txtOldUnit2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOldUnit2.Properties.Appearance.Options.UseBackColor = True
        Me.txtOldUnit2.Properties.Mask.BeepOnError = True
        Me.txtOldUnit2.Properties.Mask.EditMask = "f12"
        Me.txtOldUnit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOldUnit2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOldUnit2.Size = New System.Drawing.Size(260, 40)
        Me.txtOldUnit2.TabIndex = 11
        '
        'txtNewBonusUnit1
        '
        Me.txtNewBonusUnit1.Location = New System.Drawing.Point(996, 62)
        Me.txtNewBonusUnit1.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNewBonusUnit1.Name = "txtNewBonusUnit1"
        Me.txtNewBonusUnit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtNewBonusUnit1.Properties.Appearance.Options.UseBackColor = True
        Me.txtNewBonusUnit1.Properties.Mask.BeepOnError = True
        Me.txtNewBonusUnit1.Properties.Mask.EditMask = "f12"
        Me.txtNewBonusUnit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNewBonusUnit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtNewBonusUnit1.Size = New System.Drawing.Size(200, 40)
        Me.txtNewBonusUnit1.TabIndex = 10
        '
        'txtOldUnit
        '
        Me.txtOldUnit.Location = New System.Drawing.Point(592, 62)
        Me.txtOldUnit.Margin = New System.Windows.Forms.Padding(6)
        Me.txtOldUnit.Name = "txtOldUnit"
        Me.txtOldUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOldUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtOldUnit.Properties.Mask.BeepOnError = True
        Me.txtOldUnit.Properties.Mask.EditMask = "f12"
        Me.txtOldUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOldUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOldUnit.Size = New System.Drawing.Size(260, 40)
        Me.txtOldUnit.TabIndex = 9
        '
        'RadioGroupRatio
        '
        Me.RadioGroupRatio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.RadioGroupRatio.Location = New System.Drawing.Point(64, 54)
        Me.RadioGroupRatio.Margin = New System.Windows.Forms.Padding(6)
        Me.RadioGroupRatio.Name = "RadioGroupRatio"
        Me.RadioGroupRatio.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupRatio.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupRatio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupRatio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Old Unit/New Bonus Unit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "(New Total Units - Old Units)/ Old Units"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "User Define Ratio")})
        Me.RadioGroupRatio.Size = New System.Drawing.Size(422, 163)
        Me.RadioGroupRatio.TabIndex = 2
        '
        'GrpCorpEvtDetail
        '
        Me.GrpCorpEvtDetail.Controls.Add(Me.cboHoldBasis)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblHoldingBasis)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbExchange)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblExchange)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtSettleDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.LblSettleDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtAccDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblAccountingDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblStatus)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblCurrentEntryMode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.BtnSwitch)
        Me.GrpCorpEvtDetail.Controls.Add(Me.BtnAnn)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbEvtDeclareID)
        Me.GrpCorpEvtDetail.Controls.Add(Me.ChkNewEvt)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblTranDescription)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtExDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.dtDeclareDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.txtTranDesc)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbTranCode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.txtStockName)
        Me.GrpCorpEvtDetail.Controls.Add(Me.CmbStock)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblExeTradeDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblDeclarationDate)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblTransactionCode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblStockName)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblStockCode)
        Me.GrpCorpEvtDetail.Controls.Add(Me.lblEvtDeclareID)
        Me.GrpCorpEvtDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpCorpEvtDetail.Location = New System.Drawing.Point(3, 3)
        Me.GrpCorpEvtDetail.Margin = New System.Windows.Forms.Padding(6)
        Me.GrpCorpEvtDetail.Name = "GrpCorpEvtDetail"
        Me.GrpCorpEvtDetail.Size = New System.Drawing.Size(1544, 469)
        Me.GrpCorpEvtDetail.TabIndex = 0
        Me.GrpCorpEvtDetail.Text = "GrpCorpEvtDetail"
        '
        'cboHoldBasis
        '
        Me.cboHoldBasis.EditValue = "T-1 Holding"
        Me.cboHoldBasis.Location = New System.Drawing.Point(1012, 285)
        Me.cboHoldBasis.Margin = New System.Windows.Forms.Padding(6)
        Me.cboHoldBasis.Name = "cboHoldBasis"
        Me.cboHoldBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboHoldBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cboHoldBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHoldBasis.Properties.Items.AddRange(New Object() {"T-1 Holding", "T Holding"})
        Me.cboHoldBasis.Size = New System.Drawing.Size(300, 40)
        Me.cboHoldBasis.TabIndex = 9
        '
        'lblHoldingBasis
        '
        Me.lblHoldingBasis.Location = New System.Drawing.Point(796, 288)
        Me.lblHoldingBasis.Margin = New System.Windows.Forms.Padding(6)
        Me.lblHoldingBasis.Name = "lblHoldingBasis"
        Me.lblHoldingBasis.Size = New System.Drawing.Size(140, 25)
        Me.lblHoldingBasis.TabIndex = 17
        Me.lblHoldingBasis.Text = "lblHoldingBasis"
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(386, 285)
        Me.CmbExchange.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem4.Text = "Exchange"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Select Stock Exchange of the security."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Fendaren.Com Sdn Bhd"
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        SuperToolTip2.Items.Add(ToolTipItem4)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip2.Items.Add(ToolTipTitleItem10)
        Me.CmbExchange.SuperTip = SuperToolTip2
        Me.CmbExchange.TabIndex = 8
        '
        'lblExchange
        '
        Me.lblExchange.Location = New System.Drawing.Point(164, 288)
        Me.lblExchange.Margin = New System.Windows.Forms.Padding(6)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(112, 25)
        Me.lblExchange.TabIndex = 2
        Me.lblExchange.Text = "lblExchange"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(1012, 235)
        Me.dtSettleDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtSettleDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtSettleDate.Size = New System.Drawing.Size(300, 40)
        Me.dtSettleDate.TabIndex = 7
        '
        'LblSettleDate
        '
        Me.LblSettleDate.Location = New System.Drawing.Point(796, 240)
        Me.LblSettleDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblSettleDate.Name = "LblSettleDate"
        Me.LblSettleDate.Size = New System.Drawing.Size(123, 25)
        Me.LblSettleDate.TabIndex = 9
        Me.LblSettleDate.Text = "LblSettleDate"
        '
        'dtAccDate
        '
        Me.dtAccDate.EditValue = Nothing
        Me.dtAccDate.Location = New System.Drawing.Point(386, 235)
        Me.dtAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtAccDate.Name = "dtAccDate"
        Me.dtAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAccDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtAccDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAccDate.Size = New System.Drawing.Size(300, 40)
        Me.dtAccDate.TabIndex = 6
        '
        'lblAccountingDate
        '
        Me.lblAccountingDate.Location = New System.Drawing.Point(164, 240)
        Me.lblAccountingDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAccountingDate.Name = "lblAccountingDate"
        Me.lblAccountingDate.Size = New System.Drawing.Size(169, 25)
        Me.lblAccountingDate.TabIndex = 9
        Me.lblAccountingDate.Text = "lblAccountingDate"
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblStatus.Location = New System.Drawing.Point(1014, 60)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(84, 29)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.Text = "lblStatus"
        '
        'lblCurrentEntryMode
        '
        Me.lblCurrentEntryMode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentEntryMode.Appearance.Options.UseFont = True
        Me.lblCurrentEntryMode.Location = New System.Drawing.Point(726, 63)
        Me.lblCurrentEntryMode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblCurrentEntryMode.Name = "lblCurrentEntryMode"
        Me.lblCurrentEntryMode.Size = New System.Drawing.Size(234, 27)
        Me.lblCurrentEntryMode.TabIndex = 1
        Me.lblCurrentEntryMode.Text = "lblCurrentEntryMode"
        '
        'BtnSwitch
        '
        Me.BtnSwitch.ImageOptions.Image = CType(resources.GetObject("BtnSwitch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSwitch.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnSwitch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSwitch.Location = New System.Drawing.Point(386, 46)
        Me.BtnSwitch.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnSwitch.Name = "BtnSwitch"
        Me.BtnSwitch.Size = New System.Drawing.Size(300, 54)
        Me.BtnSwitch.TabIndex = 0
        Me.BtnSwitch.Text = "BtnSwitch"
        '
        'BtnAnn
        '
        Me.BtnAnn.ImageOptions.Image = CType(resources.GetObject("BtnAnn.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAnn.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnAnn.Location = New System.Drawing.Point(1012, 117)
        Me.BtnAnn.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnAnn.Name = "BtnAnn"
        Me.BtnAnn.Size = New System.Drawing.Size(300, 56)
        Me.BtnAnn.TabIndex = 3
        Me.BtnAnn.Text = "BtnAnn"
        '
        'CmbEvtDeclareID
        '
        Me.CmbEvtDeclareID.Location = New System.Drawing.Point(386, 135)
        Me.CmbEvtDeclareID.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbEvtDeclareID.Name = "CmbEvtDeclareID"
        Me.CmbEvtDeclareID.Properties.Appearance.BackColor = System.Drawing.Color.PeachPuff
        Me.CmbEvtDeclareID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEvtDeclareID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEvtDeclareID.Properties.DropDownRows = 8
        Me.CmbEvtDeclareID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbEvtDeclareID.Properties.HotTrackItems = False
        Me.CmbEvtDeclareID.Properties.NullText = ""
        Me.CmbEvtDeclareID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEvtDeclareID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEvtDeclareID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEvtDeclareID.Size = New System.Drawing.Size(300, 40)
        Me.CmbEvtDeclareID.TabIndex = 2
        '
        'ChkNewEvt
        '
        Me.ChkNewEvt.Location = New System.Drawing.Point(796, 135)
        Me.ChkNewEvt.Margin = New System.Windows.Forms.Padding(6)
        Me.ChkNewEvt.Name = "ChkNewEvt"
        Me.ChkNewEvt.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ChkNewEvt.Properties.Appearance.Options.UseBackColor = True
        Me.ChkNewEvt.Properties.Caption = "ChkNewEvt"
        Me.ChkNewEvt.Size = New System.Drawing.Size(150, 36)
        Me.ChkNewEvt.TabIndex = 1
        '
        'lblTranDescription
        '
        Me.lblTranDescription.Location = New System.Drawing.Point(796, 390)
        Me.lblTranDescription.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTranDescription.Name = "lblTranDescription"
        Me.lblTranDescription.Size = New System.Drawing.Size(169, 25)
        Me.lblTranDescription.TabIndex = 15
        Me.lblTranDescription.Text = "lblTranDescription"
        '
        'dtExDate
        '
        Me.dtExDate.EditValue = Nothing
        Me.dtExDate.Location = New System.Drawing.Point(386, 185)
        Me.dtExDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtExDate.Name = "dtExDate"
        Me.dtExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtExDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtExDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtExDate.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem1.Text = "Execution Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Execution Date. Date where this corporate annocement will affect on the position"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Fendaren.Com Sdn Bhd"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem1)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip3.Items.Add(ToolTipTitleItem7)
        Me.dtExDate.SuperTip = SuperToolTip3
        Me.dtExDate.TabIndex = 4
        '
        'dtDeclareDate
        '
        Me.dtDeclareDate.EditValue = Nothing
        Me.dtDeclareDate.Location = New System.Drawing.Point(1012, 185)
        Me.dtDeclareDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtDeclareDate.Name = "dtDeclareDate"
        Me.dtDeclareDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDeclareDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtDeclareDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeclareDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDeclareDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtDeclareDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDeclareDate.Size = New System.Drawing.Size(300, 40)
        Me.dtDeclareDate.TabIndex = 5
        '
        'txtTranDesc
        '
        Me.txtTranDesc.Location = New System.Drawing.Point(1014, 385)
        Me.txtTranDesc.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTranDesc.Name = "txtTranDesc"
        Me.txtTranDesc.Properties.ReadOnly = True
        Me.txtTranDesc.Size = New System.Drawing.Size(300, 40)
        Me.txtTranDesc.TabIndex = 13
        Me.txtTranDesc.TabStop = False
        '
        'CmbTranCode
        '
        Me.CmbTranCode.Location = New System.Drawing.Point(386, 385)
        Me.CmbTranCode.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbTranCode.Name = "CmbTranCode"
        Me.CmbTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTranCode.Properties.DropDownRows = 8
        Me.CmbTranCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbTranCode.Properties.HotTrackItems = False
        Me.CmbTranCode.Properties.NullText = ""
        Me.CmbTranCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbTranCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbTranCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTranCode.Size = New System.Drawing.Size(300, 40)
        Me.CmbTranCode.TabIndex = 12
        '
        'txtStockName
        '
        Me.txtStockName.Location = New System.Drawing.Point(1012, 335)
        Me.txtStockName.Margin = New System.Windows.Forms.Padding(6)
        Me.txtStockName.Name = "txtStockName"
        Me.txtStockName.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.txtStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockName.Properties.ReadOnly = True
        Me.txtStockName.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem2.Text = "Stock Name"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Short Name for the Security"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Fendaren.Com Sdn Bhd"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        Me.txtStockName.SuperTip = SuperToolTip1
        Me.txtStockName.TabIndex = 11
        Me.txtStockName.TabStop = False
        '
        'CmbStock
        '
        Me.CmbStock.Location = New System.Drawing.Point(386, 335)
        Me.CmbStock.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStock.Properties.DropDownRows = 8
        Me.CmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStock.Properties.HotTrackItems = False
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStock.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem11.Text = "Stock Code"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Security Code / Main or Mother Security Code which the corporate event will act o" &
    "n."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Fendaren.Com Sdn Bhd"
        SuperToolTip5.Items.Add(ToolTipTitleItem11)
        SuperToolTip5.Items.Add(ToolTipItem11)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem12)
        Me.CmbStock.SuperTip = SuperToolTip5
        Me.CmbStock.TabIndex = 10
        '
        'lblExeTradeDate
        '
        Me.lblExeTradeDate.Location = New System.Drawing.Point(164, 190)
        Me.lblExeTradeDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblExeTradeDate.Name = "lblExeTradeDate"
        Me.lblExeTradeDate.Size = New System.Drawing.Size(152, 25)
        Me.lblExeTradeDate.TabIndex = 8
        Me.lblExeTradeDate.Text = "lblExeTradeDate"
        '
        'lblDeclarationDate
        '
        Me.lblDeclarationDate.Location = New System.Drawing.Point(796, 190)
        Me.lblDeclarationDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblDeclarationDate.Name = "lblDeclarationDate"
        Me.lblDeclarationDate.Size = New System.Drawing.Size(170, 25)
        Me.lblDeclarationDate.TabIndex = 7
        Me.lblDeclarationDate.Text = "lblDeclarationDate"
        '
        'lblTransactionCode
        '
        Me.lblTransactionCode.Location = New System.Drawing.Point(164, 390)
        Me.lblTransactionCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTransactionCode.Name = "lblTransactionCode"
        Me.lblTransactionCode.Size = New System.Drawing.Size(177, 25)
        Me.lblTransactionCode.TabIndex = 6
        Me.lblTransactionCode.Text = "lblTransactionCode"
        '
        'lblStockName
        '
        Me.lblStockName.Location = New System.Drawing.Point(796, 340)
        Me.lblStockName.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockName.Name = "lblStockName"
        Me.lblStockName.Size = New System.Drawing.Size(126, 25)
        Me.lblStockName.TabIndex = 5
        Me.lblStockName.Text = "lblStockName"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(164, 340)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(119, 25)
        Me.lblStockCode.TabIndex = 4
        Me.lblStockCode.Text = "lblStockCode"
        '
        'lblEvtDeclareID
        '
        Me.lblEvtDeclareID.Location = New System.Drawing.Point(164, 140)
        Me.lblEvtDeclareID.Margin = New System.Windows.Forms.Padding(6)
        Me.lblEvtDeclareID.Name = "lblEvtDeclareID"
        Me.lblEvtDeclareID.Size = New System.Drawing.Size(143, 25)
        Me.lblEvtDeclareID.TabIndex = 1
        Me.lblEvtDeclareID.Text = "lblEvtDeclareID"
        '
        'GrpCorpEvtRounding
        '
        Me.GrpCorpEvtRounding.Controls.Add(Me.TxtRegistrationMoney)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRegistrationMoney)
        Me.GrpCorpEvtRounding.Controls.Add(Me.MemoEditRemarks)
        Me.GrpCorpEvtRounding.Controls.Add(Me.cboRoundingDecPoint)
        Me.GrpCorpEvtRounding.Controls.Add(Me.cboRoundingOpt)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRemarks)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRoundingDecPoint)
        Me.GrpCorpEvtRounding.Controls.Add(Me.lblRoundingOption)
        Me.GrpCorpEvtRounding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCorpEvtRounding.Location = New System.Drawing.Point(0, 438)
        Me.GrpCorpEvtRounding.Margin = New System.Windows.Forms.Padding(6)
        Me.GrpCorpEvtRounding.Name = "GrpCorpEvtRounding"
        Me.GrpCorpEvtRounding.Size = New System.Drawing.Size(1146, 556)
        Me.GrpCorpEvtRounding.TabIndex = 80
        Me.GrpCorpEvtRounding.Text = "GrpCorpEvtRounding"
        '
        'TxtRegistrationMoney
        '
        Me.TxtRegistrationMoney.Location = New System.Drawing.Point(386, 388)
        Me.TxtRegistrationMoney.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtRegistrationMoney.Name = "TxtRegistrationMoney"
        Me.TxtRegistrationMoney.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRegistrationMoney.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRegistrationMoney.Properties.Mask.BeepOnError = True
        Me.TxtRegistrationMoney.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtRegistrationMoney.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtRegistrationMoney.Properties.MaskSettings.Set("mask", "n2")
        Me.TxtRegistrationMoney.Size = New System.Drawing.Size(250, 40)
        Me.TxtRegistrationMoney.TabIndex = 78
        '
        'lblRegistrationMoney
        '
        Me.lblRegistrationMoney.Location = New System.Drawing.Point(66, 394)
        Me.lblRegistrationMoney.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRegistrationMoney.Name = "lblRegistrationMoney"
        Me.lblRegistrationMoney.Size = New System.Drawing.Size(193, 25)
        Me.lblRegistrationMoney.TabIndex = 77
        Me.lblRegistrationMoney.Text = "lblRegistrationMoney"
        '
        'MemoEditRemarks
        '
        Me.MemoEditRemarks.Location = New System.Drawing.Point(386, 171)
        Me.MemoEditRemarks.Margin = New System.Windows.Forms.Padding(6)
        Me.MemoEditRemarks.Name = "MemoEditRemarks"
        Me.MemoEditRemarks.Size = New System.Drawing.Size(728, 204)
        Me.MemoEditRemarks.TabIndex = 26
        '
        'cboRoundingDecPoint
        '
        Me.cboRoundingDecPoint.EditValue = ""
        Me.cboRoundingDecPoint.Location = New System.Drawing.Point(386, 121)
        Me.cboRoundingDecPoint.Margin = New System.Windows.Forms.Padding(6)
        Me.cboRoundingDecPoint.Name = "cboRoundingDecPoint"
        Me.cboRoundingDecPoint.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboRoundingDecPoint.Properties.Appearance.Options.UseBackColor = True
        Me.cboRoundingDecPoint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRoundingDecPoint.Properties.Items.AddRange(New Object() {" 1", " 0.1", " 0.01", "100"})
        Me.cboRoundingDecPoint.Size = New System.Drawing.Size(250, 40)
        Me.cboRoundingDecPoint.TabIndex = 25
        '
        'cboRoundingOpt
        '
        Me.cboRoundingOpt.EditValue = ""
        Me.cboRoundingOpt.Location = New System.Drawing.Point(386, 71)
        Me.cboRoundingOpt.Margin = New System.Windows.Forms.Padding(6)
        Me.cboRoundingOpt.Name = "cboRoundingOpt"
        Me.cboRoundingOpt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboRoundingOpt.Properties.Appearance.Options.UseBackColor = True
        Me.cboRoundingOpt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRoundingOpt.Properties.Items.AddRange(New Object() {"Round To Nearest", "Round Down", "Round Up"})
        Me.cboRoundingOpt.Size = New System.Drawing.Size(250, 40)
        Me.cboRoundingOpt.TabIndex = 24
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(66, 175)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(102, 25)
        Me.lblRemarks.TabIndex = 76
        Me.lblRemarks.Text = "lblRemarks"
        '
        'lblRoundingDecPoint
        '
        Me.lblRoundingDecPoint.Location = New System.Drawing.Point(66, 127)
        Me.lblRoundingDecPoint.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRoundingDecPoint.Name = "lblRoundingDecPoint"
        Me.lblRoundingDecPoint.Size = New System.Drawing.Size(193, 25)
        Me.lblRoundingDecPoint.TabIndex = 75
        Me.lblRoundingDecPoint.Text = "lblRoundingDecPoint"
        '
        'lblRoundingOption
        '
        Me.lblRoundingOption.Location = New System.Drawing.Point(66, 77)
        Me.lblRoundingOption.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRoundingOption.Name = "lblRoundingOption"
        Me.lblRoundingOption.Size = New System.Drawing.Size(173, 25)
        Me.lblRoundingOption.TabIndex = 74
        Me.lblRoundingOption.Text = "lblRoundingOption"
        '
        'PanelControlButton
        '
        Me.PanelControlButton.Controls.Add(Me.BtnCorpNew)
        Me.PanelControlButton.Controls.Add(Me.BtnCorpSave)
        Me.PanelControlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControlButton.Location = New System.Drawing.Point(0, 994)
        Me.PanelControlButton.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControlButton.Name = "PanelControlButton"
        Me.PanelControlButton.Size = New System.Drawing.Size(1146, 115)
        Me.PanelControlButton.TabIndex = 79
        '
        'BtnCorpNew
        '
        Me.BtnCorpNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCorpNew.ImageOptions.Image = CType(resources.GetObject("BtnCorpNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCorpNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnCorpNew.Location = New System.Drawing.Point(743, 3)
        Me.BtnCorpNew.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnCorpNew.Name = "BtnCorpNew"
        Me.BtnCorpNew.Size = New System.Drawing.Size(200, 109)
        Me.BtnCorpNew.TabIndex = 26
        Me.BtnCorpNew.Text = "BtnCorpNew"
        '
        'BtnCorpSave
        '
        Me.BtnCorpSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCorpSave.ImageOptions.Image = CType(resources.GetObject("BtnCorpSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCorpSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnCorpSave.Location = New System.Drawing.Point(943, 3)
        Me.BtnCorpSave.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnCorpSave.Name = "BtnCorpSave"
        Me.BtnCorpSave.Size = New System.Drawing.Size(200, 109)
        Me.BtnCorpSave.TabIndex = 27
        Me.BtnCorpSave.Text = "btnCorpSave"
        '
        'GrpCorpEvtDiv
        '
        Me.GrpCorpEvtDiv.Controls.Add(Me.ChkByGrossProceed)
        Me.GrpCorpEvtDiv.Controls.Add(Me.ChkAllowReinvestDt1)
        Me.GrpCorpEvtDiv.Controls.Add(Me.ChkAllow0Tax)
        Me.GrpCorpEvtDiv.Controls.Add(Me.CmbCurr)
        Me.GrpCorpEvtDiv.Controls.Add(Me.LblSettCurr)
        Me.GrpCorpEvtDiv.Controls.Add(Me.LblReinvestmentDate)
        Me.GrpCorpEvtDiv.Controls.Add(Me.dtReinvestmentDate)
        Me.GrpCorpEvtDiv.Controls.Add(Me.txtReinvestPrice)
        Me.GrpCorpEvtDiv.Controls.Add(Me.lblReinvestPrice)
        Me.GrpCorpEvtDiv.Controls.Add(Me.lblOthDivFeeRate)
        Me.GrpCorpEvtDiv.Controls.Add(Me.txtOthDivFeeRate)
        Me.GrpCorpEvtDiv.Controls.Add(Me.lblTaxRateInPercent)
        Me.GrpCorpEvtDiv.Controls.Add(Me.txtDividendRate)
        Me.GrpCorpEvtDiv.Controls.Add(Me.txtTax)
        Me.GrpCorpEvtDiv.Controls.Add(Me.txtTEDividendRate)
        Me.GrpCorpEvtDiv.Controls.Add(Me.lblTaxExempDivCents)
        Me.GrpCorpEvtDiv.Controls.Add(Me.lblGrossDividendCents)
        Me.GrpCorpEvtDiv.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpCorpEvtDiv.Location = New System.Drawing.Point(0, 0)
        Me.GrpCorpEvtDiv.Margin = New System.Windows.Forms.Padding(6)
        Me.GrpCorpEvtDiv.Name = "GrpCorpEvtDiv"
        Me.GrpCorpEvtDiv.Size = New System.Drawing.Size(1146, 438)
        Me.GrpCorpEvtDiv.TabIndex = 78
        Me.GrpCorpEvtDiv.Text = "GrpCorpEvtDiv"
        '
        'ChkByGrossProceed
        '
        Me.ChkByGrossProceed.Location = New System.Drawing.Point(648, 208)
        Me.ChkByGrossProceed.Margin = New System.Windows.Forms.Padding(6)
        Me.ChkByGrossProceed.Name = "ChkByGrossProceed"
        Me.ChkByGrossProceed.Properties.Caption = "ChkByGrossProceed"
        Me.ChkByGrossProceed.Size = New System.Drawing.Size(270, 36)
        Me.ChkByGrossProceed.TabIndex = 85
        '
        'ChkAllowReinvestDt1
        '
        Me.ChkAllowReinvestDt1.Location = New System.Drawing.Point(648, 313)
        Me.ChkAllowReinvestDt1.Margin = New System.Windows.Forms.Padding(6)
        Me.ChkAllowReinvestDt1.Name = "ChkAllowReinvestDt1"
        Me.ChkAllowReinvestDt1.Properties.Caption = "ChkAllowReinvestDt1"
        Me.ChkAllowReinvestDt1.Size = New System.Drawing.Size(270, 36)
        Me.ChkAllowReinvestDt1.TabIndex = 84
        '
        'ChkAllow0Tax
        '
        Me.ChkAllow0Tax.Location = New System.Drawing.Point(648, 163)
        Me.ChkAllow0Tax.Margin = New System.Windows.Forms.Padding(6)
        Me.ChkAllow0Tax.Name = "ChkAllow0Tax"
        Me.ChkAllow0Tax.Properties.Caption = "ChkAllow0Tax"
        Me.ChkAllow0Tax.Size = New System.Drawing.Size(270, 36)
        Me.ChkAllow0Tax.TabIndex = 76
        '
        'CmbCurr
        '
        Me.CmbCurr.Location = New System.Drawing.Point(386, 362)
        Me.CmbCurr.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbCurr.Name = "CmbCurr"
        Me.CmbCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurr.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCurr.Properties.DropDownRows = 8
        Me.CmbCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCurr.Properties.HotTrackItems = False
        Me.CmbCurr.Properties.NullText = ""
        Me.CmbCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurr.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem3.Text = "Settle Currency"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Settle Currency which the corporate event will act on."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Fendaren.Com Sdn Bhd"
        SuperToolTip4.Items.Add(ToolTipTitleItem3)
        SuperToolTip4.Items.Add(ToolTipItem3)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem13)
        Me.CmbCurr.SuperTip = SuperToolTip4
        Me.CmbCurr.TabIndex = 83
        '
        'LblSettCurr
        '
        Me.LblSettCurr.Location = New System.Drawing.Point(66, 367)
        Me.LblSettCurr.Margin = New System.Windows.Forms.Padding(6)
        Me.LblSettCurr.Name = "LblSettCurr"
        Me.LblSettCurr.Size = New System.Drawing.Size(105, 25)
        Me.LblSettCurr.TabIndex = 82
        Me.LblSettCurr.Text = "LblSettCurr"
        '
        'LblReinvestmentDate
        '
        Me.LblReinvestmentDate.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.LblReinvestmentDate.Location = New System.Drawing.Point(66, 317)
        Me.LblReinvestmentDate.Margin = New System.Windows.Forms.Padding(6)
        Me.LblReinvestmentDate.Name = "LblReinvestmentDate"
        Me.LblReinvestmentDate.Size = New System.Drawing.Size(196, 25)
        Me.LblReinvestmentDate.TabIndex = 80
        Me.LblReinvestmentDate.Text = "LblReinvestmentDate"
        '
        'dtReinvestmentDate
        '
        Me.dtReinvestmentDate.EditValue = Nothing
        Me.dtReinvestmentDate.Location = New System.Drawing.Point(386, 312)
        Me.dtReinvestmentDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtReinvestmentDate.Name = "dtReinvestmentDate"
        Me.dtReinvestmentDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtReinvestmentDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtReinvestmentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtReinvestmentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtReinvestmentDate.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem8.Text = "Execution Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Execution Date. Date where this corporate annocement will affect on the position"
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Fendaren.Com Sdn Bhd"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem8)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.dtReinvestmentDate.SuperTip = SuperToolTip6
        Me.dtReinvestmentDate.TabIndex = 79
        '
        'txtReinvestPrice
        '
        Me.txtReinvestPrice.Location = New System.Drawing.Point(388, 262)
        Me.txtReinvestPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.txtReinvestPrice.Name = "txtReinvestPrice"
        Me.txtReinvestPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtReinvestPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtReinvestPrice.Properties.Mask.BeepOnError = True
        Me.txtReinvestPrice.Properties.Mask.EditMask = "n12"
        Me.txtReinvestPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtReinvestPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtReinvestPrice.Size = New System.Drawing.Size(250, 40)
        Me.txtReinvestPrice.TabIndex = 78
        '
        'lblReinvestPrice
        '
        Me.lblReinvestPrice.AutoEllipsis = True
        Me.lblReinvestPrice.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblReinvestPrice.Location = New System.Drawing.Point(66, 267)
        Me.lblReinvestPrice.Margin = New System.Windows.Forms.Padding(6)
        Me.lblReinvestPrice.Name = "lblReinvestPrice"
        Me.lblReinvestPrice.Size = New System.Drawing.Size(146, 25)
        Me.lblReinvestPrice.TabIndex = 77
        Me.lblReinvestPrice.Text = "lblReinvestPrice"
        '
        'lblOthDivFeeRate
        '
        Me.lblOthDivFeeRate.AutoEllipsis = True
        Me.lblOthDivFeeRate.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblOthDivFeeRate.Location = New System.Drawing.Point(66, 217)
        Me.lblOthDivFeeRate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblOthDivFeeRate.Name = "lblOthDivFeeRate"
        Me.lblOthDivFeeRate.Size = New System.Drawing.Size(160, 25)
        Me.lblOthDivFeeRate.TabIndex = 75
        Me.lblOthDivFeeRate.Text = "lblOthDivFeeRate"
        '
        'txtOthDivFeeRate
        '
        Me.txtOthDivFeeRate.Location = New System.Drawing.Point(386, 212)
        Me.txtOthDivFeeRate.Margin = New System.Windows.Forms.Padding(6)
        Me.txtOthDivFeeRate.Name = "txtOthDivFeeRate"
        Me.txtOthDivFeeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOthDivFeeRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtOthDivFeeRate.Properties.Mask.BeepOnError = True
        Me.txtOthDivFeeRate.Properties.Mask.EditMask = "n12"
        Me.txtOthDivFeeRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOthDivFeeRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOthDivFeeRate.Size = New System.Drawing.Size(250, 40)
        Me.txtOthDivFeeRate.TabIndex = 23
        '
        'lblTaxRateInPercent
        '
        Me.lblTaxRateInPercent.AutoEllipsis = True
        Me.lblTaxRateInPercent.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblTaxRateInPercent.Location = New System.Drawing.Point(66, 167)
        Me.lblTaxRateInPercent.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTaxRateInPercent.Name = "lblTaxRateInPercent"
        Me.lblTaxRateInPercent.Size = New System.Drawing.Size(188, 25)
        Me.lblTaxRateInPercent.TabIndex = 73
        Me.lblTaxRateInPercent.Text = "lblTaxRateInPercent"
        '
        'txtDividendRate
        '
        Me.txtDividendRate.Location = New System.Drawing.Point(386, 62)
        Me.txtDividendRate.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDividendRate.Name = "txtDividendRate"
        Me.txtDividendRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDividendRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtDividendRate.Properties.Mask.BeepOnError = True
        Me.txtDividendRate.Properties.Mask.EditMask = "n12"
        Me.txtDividendRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDividendRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDividendRate.Size = New System.Drawing.Size(250, 40)
        Me.txtDividendRate.TabIndex = 20
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(386, 162)
        Me.txtTax.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTax.Properties.Appearance.Options.UseBackColor = True
        Me.txtTax.Properties.Mask.BeepOnError = True
        Me.txtTax.Properties.Mask.EditMask = "p"
        Me.txtTax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTax.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTax.Size = New System.Drawing.Size(250, 40)
        Me.txtTax.TabIndex = 22
        '
        'txtTEDividendRate
        '
        Me.txtTEDividendRate.Location = New System.Drawing.Point(386, 112)
        Me.txtTEDividendRate.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTEDividendRate.Name = "txtTEDividendRate"
        Me.txtTEDividendRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTEDividendRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtTEDividendRate.Properties.Mask.BeepOnError = True
        Me.txtTEDividendRate.Properties.Mask.EditMask = "n12"
        Me.txtTEDividendRate.Properties.Mask.IgnoreMaskBlank = False
        Me.txtTEDividendRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTEDividendRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTEDividendRate.Size = New System.Drawing.Size(250, 40)
        Me.txtTEDividendRate.TabIndex = 21
        '
        'lblTaxExempDivCents
        '
        Me.lblTaxExempDivCents.AutoEllipsis = True
        Me.lblTaxExempDivCents.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblTaxExempDivCents.Location = New System.Drawing.Point(66, 117)
        Me.lblTaxExempDivCents.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTaxExempDivCents.Name = "lblTaxExempDivCents"
        Me.lblTaxExempDivCents.Size = New System.Drawing.Size(199, 25)
        Me.lblTaxExempDivCents.TabIndex = 72
        Me.lblTaxExempDivCents.Text = "lblTaxExempDivCents"
        '
        'lblGrossDividendCents
        '
        Me.lblGrossDividendCents.AutoEllipsis = True
        Me.lblGrossDividendCents.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblGrossDividendCents.Location = New System.Drawing.Point(66, 67)
        Me.lblGrossDividendCents.Margin = New System.Windows.Forms.Padding(6)
        Me.lblGrossDividendCents.Name = "lblGrossDividendCents"
        Me.lblGrossDividendCents.Size = New System.Drawing.Size(206, 25)
        Me.lblGrossDividendCents.TabIndex = 71
        Me.lblGrossDividendCents.Text = "lblGrossDividendCents"
        '
        'XtraTabPageCorpEvtPreview
        '
        Me.XtraTabPageCorpEvtPreview.Controls.Add(Me.GridControlCorp)
        Me.XtraTabPageCorpEvtPreview.Controls.Add(Me.GridControlCurrent)
        Me.XtraTabPageCorpEvtPreview.Margin = New System.Windows.Forms.Padding(6)
        Me.XtraTabPageCorpEvtPreview.Name = "XtraTabPageCorpEvtPreview"
        Me.XtraTabPageCorpEvtPreview.Size = New System.Drawing.Size(2716, 1109)
        Me.XtraTabPageCorpEvtPreview.Text = "XtraTabPageCorpEvtPreview"
        '
        'GridControlCorp
        '
        Me.GridControlCorp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCorp.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControlCorp.Location = New System.Drawing.Point(0, 433)
        Me.GridControlCorp.MainView = Me.BandedGridViewAfCorp
        Me.GridControlCorp.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControlCorp.Name = "GridControlCorp"
        Me.GridControlCorp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlCorp.Size = New System.Drawing.Size(2716, 676)
        Me.GridControlCorp.TabIndex = 31
        Me.GridControlCorp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewAfCorp})
        '
        'BandedGridViewAfCorp
        '
        Me.BandedGridViewAfCorp.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbAfCorpEvt})
        Me.BandedGridViewAfCorp.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gcAfCorpFundCode, Me.gcAfCorpStockCode, Me.gcAfCorpFreezeChecker, Me.gcAfCorpTranUFV, Me.gcAfCorpHolding, Me.gcAfCorpTranCostSC, Me.gcAfCorpCostSC, Me.gcAfCorpCostFC, Me.gcAfCorpTaxAProceed, Me.gcAfCorpTaxExProceed, Me.gcAfCorpGrossProceed, Me.gcAfCorpOthCharges, Me.gcAfCorpTax, Me.gcAfCorpNetProceed, Me.gcAfCorpExRate, Me.gcAfCorpPrevUFV, Me.gcAfCorpPrevCostSC, Me.gcAfCorpPRevCostFC, Me.gcAfCorpIncomePur, Me.gcAfCorpCustFeeFC, Me.gcAfCorpCustFeeCC, Me.gcAfCorpVAT, Me.gcAfCorpVATF, Me.gcAfCorpCustCurrency, Me.BandedGridColumn1, Me.BandedGridColumn2})
        Me.BandedGridViewAfCorp.CustomizationFormBounds = New System.Drawing.Rectangle(1396, 1037, 508, 429)
        Me.BandedGridViewAfCorp.DetailHeight = 546
        Me.BandedGridViewAfCorp.GridControl = Me.GridControlCorp
        Me.BandedGridViewAfCorp.Name = "BandedGridViewAfCorp"
        Me.BandedGridViewAfCorp.OptionsEditForm.PopupEditFormWidth = 1600
        Me.BandedGridViewAfCorp.OptionsView.BestFitMode = DevExpress.XtraGrid.Views.Grid.GridBestFitMode.Full
        Me.BandedGridViewAfCorp.OptionsView.ColumnAutoWidth = False
        Me.BandedGridViewAfCorp.OptionsView.ShowFooter = True
        Me.BandedGridViewAfCorp.OptionsView.ShowGroupPanel = False
        '
        'gbAfCorpEvt
        '
        Me.gbAfCorpEvt.Caption = "gbAfCorpEvt"
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpFundCode)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpStockCode)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTranUFV)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpFreezeChecker)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTranCostSC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpHolding)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpCostSC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpCostFC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpPrevUFV)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpPRevCostFC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpPrevCostSC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTaxAProceed)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTaxExProceed)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpGrossProceed)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpOthCharges)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpTax)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpNetProceed)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpExRate)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpIncomePur)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpCustFeeFC)
        Me.gbAfCorpEvt.Columns.Add(Me.gcAfCorpCustFeeCC)
        Me.gbAfCorpEvt.MinWidth = 20
        Me.gbAfCorpEvt.Name = "gbAfCorpEvt"
        Me.gbAfCorpEvt.VisibleIndex = 0
        Me.gbAfCorpEvt.Width = 3583
        '
        'gcAfCorpFundCode
        '
        Me.gcAfCorpFundCode.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gcAfCorpFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gcAfCorpFundCode.Caption = "gcAfCorpFundCode"
        Me.gcAfCorpFundCode.FieldName = "qFundCode"
        Me.gcAfCorpFundCode.ImageOptions.Image = CType(resources.GetObject("gcAfCorpFundCode.ImageOptions.Image"), System.Drawing.Image)
        Me.gcAfCorpFundCode.MinWidth = 40
        Me.gcAfCorpFundCode.Name = "gcAfCorpFundCode"
        Me.gcAfCorpFundCode.OptionsColumn.AllowEdit = False
        Me.gcAfCorpFundCode.OptionsColumn.AllowSize = False
        Me.gcAfCorpFundCode.Visible = True
        Me.gcAfCorpFundCode.Width = 233
        '
        'gcAfCorpStockCode
        '
        Me.gcAfCorpStockCode.Caption = "gcAfCorpStockCode"
        Me.gcAfCorpStockCode.FieldName = "qStockCode"
        Me.gcAfCorpStockCode.MinWidth = 34
        Me.gcAfCorpStockCode.Name = "gcAfCorpStockCode"
        Me.gcAfCorpStockCode.OptionsColumn.AllowEdit = False
        Me.gcAfCorpStockCode.Visible = True
        Me.gcAfCorpStockCode.Width = 201
        '
        'gcAfCorpTranUFV
        '
        Me.gcAfCorpTranUFV.Caption = "gcAfCorpTranUFV"
        Me.gcAfCorpTranUFV.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTranUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTranUFV.FieldName = "TranUFV"
        Me.gcAfCorpTranUFV.MinWidth = 34
        Me.gcAfCorpTranUFV.Name = "gcAfCorpTranUFV"
        Me.gcAfCorpTranUFV.OptionsColumn.AllowEdit = False
        Me.gcAfCorpTranUFV.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTranUFV.Visible = True
        Me.gcAfCorpTranUFV.Width = 186
        '
        'gcAfCorpFreezeChecker
        '
        Me.gcAfCorpFreezeChecker.Caption = "gcAfCorpFreezeChecker"
        Me.gcAfCorpFreezeChecker.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcAfCorpFreezeChecker.FieldName = "FreezeChecker"
        Me.gcAfCorpFreezeChecker.MinWidth = 34
        Me.gcAfCorpFreezeChecker.Name = "gcAfCorpFreezeChecker"
        Me.gcAfCorpFreezeChecker.OptionsColumn.AllowEdit = False
        Me.gcAfCorpFreezeChecker.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpFreezeChecker.Visible = True
        Me.gcAfCorpFreezeChecker.Width = 240
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gcAfCorpTranCostSC
        '
        Me.gcAfCorpTranCostSC.Caption = "gcAfCorpTranCostSC"
        Me.gcAfCorpTranCostSC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTranCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTranCostSC.FieldName = "TranCostSC"
        Me.gcAfCorpTranCostSC.MinWidth = 34
        Me.gcAfCorpTranCostSC.Name = "gcAfCorpTranCostSC"
        Me.gcAfCorpTranCostSC.OptionsColumn.AllowEdit = False
        Me.gcAfCorpTranCostSC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTranCostSC.Visible = True
        Me.gcAfCorpTranCostSC.Width = 212
        '
        'gcAfCorpHolding
        '
        Me.gcAfCorpHolding.Caption = "gcAfCorpHolding"
        Me.gcAfCorpHolding.DisplayFormat.FormatString = "n"
        Me.gcAfCorpHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpHolding.FieldName = "Holding"
        Me.gcAfCorpHolding.MinWidth = 34
        Me.gcAfCorpHolding.Name = "gcAfCorpHolding"
        Me.gcAfCorpHolding.OptionsColumn.AllowEdit = False
        Me.gcAfCorpHolding.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpHolding.Visible = True
        Me.gcAfCorpHolding.Width = 175
        '
        'gcAfCorpCostSC
        '
        Me.gcAfCorpCostSC.Caption = "gcAfCorpCostSC"
        Me.gcAfCorpCostSC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpCostSC.FieldName = "CostSC"
        Me.gcAfCorpCostSC.MinWidth = 34
        Me.gcAfCorpCostSC.Name = "gcAfCorpCostSC"
        Me.gcAfCorpCostSC.OptionsColumn.AllowEdit = False
        Me.gcAfCorpCostSC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpCostSC.Visible = True
        Me.gcAfCorpCostSC.Width = 169
        '
        'gcAfCorpCostFC
        '
        Me.gcAfCorpCostFC.Caption = "gcAfCorpCostFC"
        Me.gcAfCorpCostFC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpCostFC.FieldName = "CostFC"
        Me.gcAfCorpCostFC.MinWidth = 34
        Me.gcAfCorpCostFC.Name = "gcAfCorpCostFC"
        Me.gcAfCorpCostFC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpCostFC.Width = 128
        '
        'gcAfCorpPrevUFV
        '
        Me.gcAfCorpPrevUFV.Caption = "gcAfCorpPrevUFV"
        Me.gcAfCorpPrevUFV.DisplayFormat.FormatString = "n"
        Me.gcAfCorpPrevUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpPrevUFV.FieldName = "PrevUFV"
        Me.gcAfCorpPrevUFV.MinWidth = 34
        Me.gcAfCorpPrevUFV.Name = "gcAfCorpPrevUFV"
        Me.gcAfCorpPrevUFV.OptionsColumn.AllowEdit = False
        Me.gcAfCorpPrevUFV.Visible = True
        Me.gcAfCorpPrevUFV.Width = 184
        '
        'gcAfCorpPRevCostFC
        '
        Me.gcAfCorpPRevCostFC.Caption = "gcAfCorpPRevCostFC"
        Me.gcAfCorpPRevCostFC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpPRevCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpPRevCostFC.FieldName = "PrevCostFC"
        Me.gcAfCorpPRevCostFC.MinWidth = 40
        Me.gcAfCorpPRevCostFC.Name = "gcAfCorpPRevCostFC"
        Me.gcAfCorpPRevCostFC.OptionsColumn.AllowEdit = False
        Me.gcAfCorpPRevCostFC.Visible = True
        Me.gcAfCorpPRevCostFC.Width = 214
        '
        'gcAfCorpPrevCostSC
        '
        Me.gcAfCorpPrevCostSC.Caption = "gcAfCorpPrevCostSC"
        Me.gcAfCorpPrevCostSC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpPrevCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpPrevCostSC.FieldName = "PrevCostSC"
        Me.gcAfCorpPrevCostSC.MinWidth = 34
        Me.gcAfCorpPrevCostSC.Name = "gcAfCorpPrevCostSC"
        Me.gcAfCorpPrevCostSC.OptionsColumn.AllowEdit = False
        Me.gcAfCorpPrevCostSC.Visible = True
        Me.gcAfCorpPrevCostSC.Width = 210
        '
        'gcAfCorpTaxAProceed
        '
        Me.gcAfCorpTaxAProceed.Caption = "gcAfCorpTaxAProceed"
        Me.gcAfCorpTaxAProceed.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTaxAProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTaxAProceed.FieldName = "TaxAProceed"
        Me.gcAfCorpTaxAProceed.MinWidth = 34
        Me.gcAfCorpTaxAProceed.Name = "gcAfCorpTaxAProceed"
        Me.gcAfCorpTaxAProceed.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTaxAProceed.Visible = True
        Me.gcAfCorpTaxAProceed.Width = 228
        '
        'gcAfCorpTaxExProceed
        '
        Me.gcAfCorpTaxExProceed.Caption = "gcAfCorpTaxExProceed"
        Me.gcAfCorpTaxExProceed.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTaxExProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTaxExProceed.FieldName = "TaxExProceed"
        Me.gcAfCorpTaxExProceed.MinWidth = 50
        Me.gcAfCorpTaxExProceed.Name = "gcAfCorpTaxExProceed"
        Me.gcAfCorpTaxExProceed.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTaxExProceed.Visible = True
        Me.gcAfCorpTaxExProceed.Width = 400
        '
        'gcAfCorpGrossProceed
        '
        Me.gcAfCorpGrossProceed.Caption = "gcAfCorpGrossProceed"
        Me.gcAfCorpGrossProceed.DisplayFormat.FormatString = "n"
        Me.gcAfCorpGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpGrossProceed.FieldName = "GrossProceed"
        Me.gcAfCorpGrossProceed.MinWidth = 50
        Me.gcAfCorpGrossProceed.Name = "gcAfCorpGrossProceed"
        Me.gcAfCorpGrossProceed.OptionsColumn.AllowEdit = False
        Me.gcAfCorpGrossProceed.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpGrossProceed.Visible = True
        Me.gcAfCorpGrossProceed.Width = 100
        '
        'gcAfCorpOthCharges
        '
        Me.gcAfCorpOthCharges.Caption = "gcAfCorpOthCharges"
        Me.gcAfCorpOthCharges.DisplayFormat.FormatString = "n"
        Me.gcAfCorpOthCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpOthCharges.FieldName = "OthCharges"
        Me.gcAfCorpOthCharges.MinWidth = 34
        Me.gcAfCorpOthCharges.Name = "gcAfCorpOthCharges"
        Me.gcAfCorpOthCharges.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpOthCharges.OptionsColumn.AllowSize = False
        Me.gcAfCorpOthCharges.Visible = True
        Me.gcAfCorpOthCharges.Width = 214
        '
        'gcAfCorpTax
        '
        Me.gcAfCorpTax.Caption = "gcAfCorpTax"
        Me.gcAfCorpTax.DisplayFormat.FormatString = "n"
        Me.gcAfCorpTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpTax.FieldName = "Tax"
        Me.gcAfCorpTax.MinWidth = 34
        Me.gcAfCorpTax.Name = "gcAfCorpTax"
        Me.gcAfCorpTax.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpTax.Visible = True
        Me.gcAfCorpTax.Width = 137
        '
        'gcAfCorpNetProceed
        '
        Me.gcAfCorpNetProceed.Caption = "gcAfCorpNetProceed"
        Me.gcAfCorpNetProceed.DisplayFormat.FormatString = "n"
        Me.gcAfCorpNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpNetProceed.FieldName = "NetProceed"
        Me.gcAfCorpNetProceed.MinWidth = 50
        Me.gcAfCorpNetProceed.Name = "gcAfCorpNetProceed"
        Me.gcAfCorpNetProceed.OptionsColumn.AllowEdit = False
        Me.gcAfCorpNetProceed.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n}", "1")})
        Me.gcAfCorpNetProceed.Visible = True
        Me.gcAfCorpNetProceed.Width = 137
        '
        'gcAfCorpExRate
        '
        Me.gcAfCorpExRate.Caption = "gcAfCorpExRate"
        Me.gcAfCorpExRate.DisplayFormat.FormatString = "n"
        Me.gcAfCorpExRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpExRate.FieldName = "ExRate"
        Me.gcAfCorpExRate.MinWidth = 34
        Me.gcAfCorpExRate.Name = "gcAfCorpExRate"
        Me.gcAfCorpExRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpExRate.Visible = True
        Me.gcAfCorpExRate.Width = 137
        '
        'gcAfCorpIncomePur
        '
        Me.gcAfCorpIncomePur.Caption = "gcAfCorpIncomePur"
        Me.gcAfCorpIncomePur.DisplayFormat.FormatString = "n"
        Me.gcAfCorpIncomePur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpIncomePur.FieldName = "IncomePur"
        Me.gcAfCorpIncomePur.MinWidth = 40
        Me.gcAfCorpIncomePur.Name = "gcAfCorpIncomePur"
        Me.gcAfCorpIncomePur.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpIncomePur.Visible = True
        Me.gcAfCorpIncomePur.Width = 206
        '
        'gcAfCorpCustFeeFC
        '
        Me.gcAfCorpCustFeeFC.Caption = "gcAfCorpCustFeeFC"
        Me.gcAfCorpCustFeeFC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpCustFeeFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpCustFeeFC.FieldName = "LocalHandlingFee"
        Me.gcAfCorpCustFeeFC.MinWidth = 42
        Me.gcAfCorpCustFeeFC.Name = "gcAfCorpCustFeeFC"
        Me.gcAfCorpCustFeeFC.Width = 162
        '
        'gcAfCorpCustFeeCC
        '
        Me.gcAfCorpCustFeeCC.Caption = "gcAfCorpCustFeeCC"
        Me.gcAfCorpCustFeeCC.DisplayFormat.FormatString = "n"
        Me.gcAfCorpCustFeeCC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAfCorpCustFeeCC.FieldName = "ForeignHandlingFee"
        Me.gcAfCorpCustFeeCC.MinWidth = 42
        Me.gcAfCorpCustFeeCC.Name = "gcAfCorpCustFeeCC"
        Me.gcAfCorpCustFeeCC.Width = 162
        '
        'gcAfCorpVAT
        '
        Me.gcAfCorpVAT.Caption = "gcAfCorpVAT"
        Me.gcAfCorpVAT.FieldName = "VAT"
        Me.gcAfCorpVAT.MinWidth = 42
        Me.gcAfCorpVAT.Name = "gcAfCorpVAT"
        Me.gcAfCorpVAT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpVAT.Width = 162
        '
        'gcAfCorpVATF
        '
        Me.gcAfCorpVATF.Caption = "gcAfCorpVATF"
        Me.gcAfCorpVATF.FieldName = "VATF"
        Me.gcAfCorpVATF.MinWidth = 42
        Me.gcAfCorpVATF.Name = "gcAfCorpVATF"
        Me.gcAfCorpVATF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gcAfCorpVATF.Width = 162
        '
        'gcAfCorpCustCurrency
        '
        Me.gcAfCorpCustCurrency.Caption = "gcAfCorpCustCurrency"
        Me.gcAfCorpCustCurrency.FieldName = "CustCurrency"
        Me.gcAfCorpCustCurrency.MinWidth = 42
        Me.gcAfCorpCustCurrency.Name = "gcAfCorpCustCurrency"
        Me.gcAfCorpCustCurrency.Width = 162
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.MinWidth = 40
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 150
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.MinWidth = 40
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 150
        '
        'GridControlCurrent
        '
        Me.GridControlCurrent.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridControlCurrent.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControlCurrent.Location = New System.Drawing.Point(0, 0)
        Me.GridControlCurrent.MainView = Me.BandedGridView1
        Me.GridControlCurrent.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControlCurrent.Name = "GridControlCurrent"
        Me.GridControlCurrent.Size = New System.Drawing.Size(2716, 433)
        Me.GridControlCurrent.TabIndex = 30
        Me.GridControlCurrent.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbCurrHolding})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColFundCode, Me.gvColStockCode, Me.gvColUnitFaceValue, Me.gvColCostSC, Me.gvColCostFC})
        Me.BandedGridView1.DetailHeight = 546
        Me.BandedGridView1.GridControl = Me.GridControlCurrent
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsEditForm.PopupEditFormWidth = 1600
        Me.BandedGridView1.OptionsView.AllowCellMerge = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'gbCurrHolding
        '
        Me.gbCurrHolding.Caption = "gbCurrHolding"
        Me.gbCurrHolding.Columns.Add(Me.gvColFundCode)
        Me.gbCurrHolding.Columns.Add(Me.gvColStockCode)
        Me.gbCurrHolding.Columns.Add(Me.gvColUnitFaceValue)
        Me.gbCurrHolding.Columns.Add(Me.gvColCostSC)
        Me.gbCurrHolding.Columns.Add(Me.gvColCostFC)
        Me.gbCurrHolding.MinWidth = 20
        Me.gbCurrHolding.Name = "gbCurrHolding"
        Me.gbCurrHolding.VisibleIndex = 0
        Me.gbCurrHolding.Width = 640
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.ImageOptions.Image = CType(resources.GetObject("gvColFundCode.ImageOptions.Image"), System.Drawing.Image)
        Me.gvColFundCode.MinWidth = 34
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.Width = 128
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 34
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.Width = 128
        '
        'gvColUnitFaceValue
        '
        Me.gvColUnitFaceValue.Caption = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.DisplayFormat.FormatString = "n"
        Me.gvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gvColUnitFaceValue.MinWidth = 34
        Me.gvColUnitFaceValue.Name = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gvColUnitFaceValue.Visible = True
        Me.gvColUnitFaceValue.Width = 128
        '
        'gvColCostSC
        '
        Me.gvColCostSC.Caption = "gvColCostSC"
        Me.gvColCostSC.DisplayFormat.FormatString = "n"
        Me.gvColCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostSC.FieldName = "CostSC"
        Me.gvColCostSC.MinWidth = 34
        Me.gvColCostSC.Name = "gvColCostSC"
        Me.gvColCostSC.OptionsColumn.AllowEdit = False
        Me.gvColCostSC.Visible = True
        Me.gvColCostSC.Width = 128
        '
        'gvColCostFC
        '
        Me.gvColCostFC.Caption = "gvColCostFC"
        Me.gvColCostFC.DisplayFormat.FormatString = "n"
        Me.gvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostFC.FieldName = "CostFC"
        Me.gvColCostFC.MinWidth = 34
        Me.gvColCostFC.Name = "gvColCostFC"
        Me.gvColCostFC.OptionsColumn.AllowEdit = False
        Me.gvColCostFC.Visible = True
        Me.gvColCostFC.Width = 128
        '
        'GridView1
        '
        Me.GridView1.DetailHeight = 546
        Me.GridView1.GridControl = Me.GridControlCurrent
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1600
        '
        'UcRPCorpEvtDeclaration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabCorpEvt)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "UcRPCorpEvtDeclaration"
        Me.Size = New System.Drawing.Size(2720, 1154)
        CType(Me.XtraTabCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabCorpEvt.ResumeLayout(False)
        Me.XtraTabPageCorpEvtEntry.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlLeft.ResumeLayout(False)
        CType(Me.GrpCorpEvtRights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtRights.ResumeLayout(False)
        Me.GrpCorpEvtRights.PerformLayout()
        CType(Me.CmbEntStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkEntCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntStockDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCorpEvtRatio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtRatio.ResumeLayout(False)
        Me.GrpCorpEvtRatio.PerformLayout()
        CType(Me.txtRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalUnit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldUnit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewBonusUnit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOldUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCorpEvtDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtDetail.ResumeLayout(False)
        Me.GrpCorpEvtDetail.PerformLayout()
        CType(Me.cboHoldBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEvtDeclareID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNewEvt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeclareDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeclareDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTranDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCorpEvtRounding, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtRounding.ResumeLayout(False)
        Me.GrpCorpEvtRounding.PerformLayout()
        CType(Me.TxtRegistrationMoney.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEditRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRoundingDecPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRoundingOpt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlButton.ResumeLayout(False)
        CType(Me.GrpCorpEvtDiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCorpEvtDiv.ResumeLayout(False)
        Me.GrpCorpEvtDiv.PerformLayout()
        CType(Me.ChkByGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAllowReinvestDt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAllow0Tax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReinvestmentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReinvestmentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReinvestPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOthDivFeeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDividendRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTEDividendRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageCorpEvtPreview.ResumeLayout(False)
        CType(Me.GridControlCorp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAfCorp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
