Partial Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPUTFDealEntryScr))
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip46 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip47 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUPFrChargeAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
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
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCpgCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccReferenceNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUPFrCharRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccActSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCampaignCode = New FendarenControls.FendarenLookUpEdit()
        Me.gccCpgUpfrontAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOriAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccountCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RPBtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvOrderList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEffectiveCancelPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCommRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOrderList = New DevExpress.XtraGrid.GridControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnESave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbEStockCode = New FendarenControls.FendarenLookUpEdit()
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
        Me.calcTotCommAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblUpfrontChargeAmt = New DevExpress.XtraEditors.LabelControl()
        Me.DxValidateTranType = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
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
        Me.cmbEFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.calcNetProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.RGInvestMode = New DevExpress.XtraEditors.RadioGroup()
        Me.calcGrossProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.lblInvestMode = New DevExpress.XtraEditors.LabelControl()
        Me.DxValidateOrder = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblPRSContributeType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPRSContributeType = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ListRemarks = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.ceActionType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbETrnCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.ceReturnUpFrChar = New DevExpress.XtraEditors.CheckEdit()
        Me.lblEAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.ceBackDated = New DevExpress.XtraEditors.CheckEdit()
        Me.deAccBackDated = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbEAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettleMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFullRedeem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUpfChargeAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUpfChargeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCampaignCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPBtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcOrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.DxValidateTranType, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.cmbEFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RGInvestMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidateOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cmbPRSContributeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ListRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.ceActionType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbETrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.ceReturnUpFrChar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBackDated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccBackDated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deAccBackDated.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.dtpEEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccGrossProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccGrossProceed.Caption = "Gross Proceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "SCGrossProceed"
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCGrossProceed", "{0:n2}")})
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 15
        '
        'gccUPFrChargeAmt
        '
        Me.gccUPFrChargeAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUPFrChargeAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccUPFrChargeAmt.Caption = "UpfrontCharge"
        Me.gccUPFrChargeAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUPFrChargeAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUPFrChargeAmt.FieldName = "UPFrCharAmt"
        Me.gccUPFrChargeAmt.Name = "gccUPFrChargeAmt"
        Me.gccUPFrChargeAmt.Visible = True
        Me.gccUPFrChargeAmt.VisibleIndex = 17
        '
        'gccBaseCommAmt
        '
        Me.gccBaseCommAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBaseCommAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccBaseCommAmt.Caption = "Base Comm Amt"
        Me.gccBaseCommAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBaseCommAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBaseCommAmt.FieldName = "BaseCommAmt"
        Me.gccBaseCommAmt.Name = "gccBaseCommAmt"
        Me.gccBaseCommAmt.Visible = True
        Me.gccBaseCommAmt.VisibleIndex = 22
        '
        'gccBankCharges
        '
        Me.gccBankCharges.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBankCharges.AppearanceCell.Options.UseBackColor = True
        Me.gccBankCharges.Caption = "Bank Charges"
        Me.gccBankCharges.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBankCharges.FieldName = "OtherFee"
        Me.gccBankCharges.Name = "gccBankCharges"
        Me.gccBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OtherFee", "{0:n2}")})
        Me.gccBankCharges.Visible = True
        Me.gccBankCharges.VisibleIndex = 20
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "Net Proceed"
        Me.gccNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetProceed.FieldName = "SCNetProceed"
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.OptionsColumn.AllowEdit = False
        Me.gccNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", "{0:n2}")})
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 26
        '
        'gccOrderUnits
        '
        Me.gccOrderUnits.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOrderUnits.AppearanceCell.Options.UseBackColor = True
        Me.gccOrderUnits.Caption = "Units"
        Me.gccOrderUnits.FieldName = "UnitFaceValue"
        Me.gccOrderUnits.Name = "gccOrderUnits"
        Me.gccOrderUnits.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:n2}")})
        Me.gccOrderUnits.Visible = True
        Me.gccOrderUnits.VisibleIndex = 13
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(137, 272)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.PopupWidth = 350
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem1.Text = "Bank Account No"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Bank Account No"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbCPCode.SuperTip = SuperToolTip1
        Me.cmbCPCode.TabIndex = 183
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(14, 275)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl15.TabIndex = 182
        Me.LabelControl15.Text = "CP Code"
        '
        'cmbAgentCode
        '
        Me.cmbAgentCode.Location = New System.Drawing.Point(137, 133)
        Me.cmbAgentCode.Name = "cmbAgentCode"
        Me.cmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentCode.Properties.DropDownRows = 8
        Me.cmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAgentCode.Properties.HotTrackItems = False
        Me.cmbAgentCode.Properties.NullText = ""
        Me.cmbAgentCode.Properties.PopupWidth = 350
        Me.cmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentCode.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem2.Text = "Bank Account No"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select Bank Account No"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbAgentCode.SuperTip = SuperToolTip2
        Me.cmbAgentCode.TabIndex = 181
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(137, 14)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem3.Text = "Trade Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Trade Date"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpTradeDate.SuperTip = SuperToolTip3
        Me.dtpTradeDate.TabIndex = 104
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(137, 109)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem4.Text = "Bank Account No"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Bank Account No"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbFundCode.SuperTip = SuperToolTip4
        Me.cmbFundCode.TabIndex = 180
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(137, 38)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem5.Text = "Value Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Value Date"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpValueDate.SuperTip = SuperToolTip5
        Me.dtpValueDate.TabIndex = 106
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(137, 85)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 350
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem6.Text = "Bank Account No"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Select Bank Account No"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbStockCode.SuperTip = SuperToolTip6
        Me.cmbStockCode.TabIndex = 179
        '
        'lblSettleMethod
        '
        Me.lblSettleMethod.Location = New System.Drawing.Point(14, 207)
        Me.lblSettleMethod.Name = "lblSettleMethod"
        Me.lblSettleMethod.Size = New System.Drawing.Size(67, 13)
        Me.lblSettleMethod.TabIndex = 126
        Me.lblSettleMethod.Text = "Settle Method"
        '
        'cmbSettleMethod
        '
        Me.cmbSettleMethod.Location = New System.Drawing.Point(137, 203)
        Me.cmbSettleMethod.Name = "cmbSettleMethod"
        Me.cmbSettleMethod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbSettleMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettleMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSettleMethod.Properties.DropDownRows = 8
        Me.cmbSettleMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSettleMethod.Properties.HotTrackItems = False
        Me.cmbSettleMethod.Properties.NullText = ""
        Me.cmbSettleMethod.Properties.PopupWidth = 350
        Me.cmbSettleMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSettleMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSettleMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettleMethod.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem7.Text = "Bank Account No"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please Select Bank Account No"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbSettleMethod.SuperTip = SuperToolTip7
        Me.cmbSettleMethod.TabIndex = 178
        '
        'lblNetProceed
        '
        Me.lblNetProceed.Location = New System.Drawing.Point(341, 369)
        Me.lblNetProceed.Name = "lblNetProceed"
        Me.lblNetProceed.Size = New System.Drawing.Size(57, 13)
        Me.lblNetProceed.TabIndex = 157
        Me.lblNetProceed.Text = "Net Amount"
        '
        'chkFullRedeem
        '
        Me.chkFullRedeem.Location = New System.Drawing.Point(604, 63)
        Me.chkFullRedeem.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkFullRedeem.Name = "chkFullRedeem"
        Me.chkFullRedeem.Properties.AutoWidth = True
        Me.chkFullRedeem.Properties.Caption = "Full Redemption"
        Me.chkFullRedeem.Size = New System.Drawing.Size(97, 18)
        Me.chkFullRedeem.TabIndex = 135
        '
        'calcUpfChargeAmt
        '
        Me.calcUpfChargeAmt.Location = New System.Drawing.Point(474, 133)
        Me.calcUpfChargeAmt.Name = "calcUpfChargeAmt"
        Me.calcUpfChargeAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfChargeAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUpfChargeAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfChargeAmt.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem8.Text = "Upfront Charge Amount"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Upfront Charge Amount"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.calcUpfChargeAmt.SuperTip = SuperToolTip8
        Me.calcUpfChargeAmt.TabIndex = 138
        '
        'calcUpfChargeRate
        '
        Me.calcUpfChargeRate.Location = New System.Drawing.Point(474, 110)
        Me.calcUpfChargeRate.Name = "calcUpfChargeRate"
        Me.calcUpfChargeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfChargeRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00%);0.00%"
        Me.calcUpfChargeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfChargeRate.Properties.MaskSettings.Set("mask", "p8")
        Me.calcUpfChargeRate.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem9.Text = "Upfront Charge Rate"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Upfront Charge Rate"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.calcUpfChargeRate.SuperTip = SuperToolTip9
        Me.calcUpfChargeRate.TabIndex = 137
        '
        'lblActualDate
        '
        Me.lblActualDate.Location = New System.Drawing.Point(14, 181)
        Me.lblActualDate.Name = "lblActualDate"
        Me.lblActualDate.Size = New System.Drawing.Size(87, 13)
        Me.lblActualDate.TabIndex = 124
        Me.lblActualDate.Text = "Actual Settle Date"
        '
        'lblUpfChargeRate
        '
        Me.lblUpfChargeRate.Location = New System.Drawing.Point(340, 111)
        Me.lblUpfChargeRate.Name = "lblUpfChargeRate"
        Me.lblUpfChargeRate.Size = New System.Drawing.Size(101, 13)
        Me.lblUpfChargeRate.TabIndex = 177
        Me.lblUpfChargeRate.Text = "Upfront Charge Rate"
        '
        'lblCommAdjustment
        '
        Me.lblCommAdjustment.Location = New System.Drawing.Point(341, 298)
        Me.lblCommAdjustment.Name = "lblCommAdjustment"
        Me.lblCommAdjustment.Size = New System.Drawing.Size(87, 13)
        Me.lblCommAdjustment.TabIndex = 156
        Me.lblCommAdjustment.Text = "Comm Adjustment"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(14, 414)
        Me.LabelControl9.MinimumSize = New System.Drawing.Size(95, 20)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(95, 20)
        Me.LabelControl9.TabIndex = 176
        Me.LabelControl9.Text = "Remarks"
        '
        'lblExpSettleDate
        '
        Me.lblExpSettleDate.Location = New System.Drawing.Point(14, 159)
        Me.lblExpSettleDate.Name = "lblExpSettleDate"
        Me.lblExpSettleDate.Size = New System.Drawing.Size(102, 13)
        Me.lblExpSettleDate.TabIndex = 123
        Me.lblExpSettleDate.Text = "Expected Settle Date"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(137, 410)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.mmRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.mmRemarks.Size = New System.Drawing.Size(188, 28)
        Me.mmRemarks.TabIndex = 131
        '
        'lblUpfrontRebate
        '
        Me.lblUpfrontRebate.Location = New System.Drawing.Point(341, 184)
        Me.lblUpfrontRebate.Name = "lblUpfrontRebate"
        Me.lblUpfrontRebate.Size = New System.Drawing.Size(95, 13)
        Me.lblUpfrontRebate.TabIndex = 155
        Me.lblUpfrontRebate.Text = "Upfront Adjustment"
        '
        'cmbBankAccNo
        '
        Me.cmbBankAccNo.Location = New System.Drawing.Point(137, 249)
        Me.cmbBankAccNo.Name = "cmbBankAccNo"
        Me.cmbBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBankAccNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBankAccNo.Properties.DropDownRows = 8
        Me.cmbBankAccNo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBankAccNo.Properties.HotTrackItems = False
        Me.cmbBankAccNo.Properties.NullText = ""
        Me.cmbBankAccNo.Properties.PopupWidth = 350
        Me.cmbBankAccNo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBankAccNo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBankAccNo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankAccNo.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem10.Text = "Bank Account No"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please Select Bank Account No"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.cmbBankAccNo.SuperTip = SuperToolTip10
        Me.cmbBankAccNo.TabIndex = 120
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "qTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.Name = "gccTrnCode"
        '
        'gccCpgCommAmt
        '
        Me.gccCpgCommAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCpgCommAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccCpgCommAmt.Caption = "Campaign Comm"
        Me.gccCpgCommAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCpgCommAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCpgCommAmt.FieldName = "CpgCommAmt"
        Me.gccCpgCommAmt.Name = "gccCpgCommAmt"
        Me.gccCpgCommAmt.Visible = True
        Me.gccCpgCommAmt.VisibleIndex = 23
        '
        'gccRemarks
        '
        Me.gccRemarks.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccRemarks.AppearanceCell.Options.UseBackColor = True
        Me.gccRemarks.Caption = "Remarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 30
        '
        'gccReferenceNo
        '
        Me.gccReferenceNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccReferenceNo.AppearanceCell.Options.UseBackColor = True
        Me.gccReferenceNo.Caption = "Reference No"
        Me.gccReferenceNo.FieldName = "ContractNote"
        Me.gccReferenceNo.Name = "gccReferenceNo"
        Me.gccReferenceNo.Visible = True
        Me.gccReferenceNo.VisibleIndex = 29
        '
        'gccBankAccNo
        '
        Me.gccBankAccNo.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBankAccNo.AppearanceCell.Options.UseBackColor = True
        Me.gccBankAccNo.Caption = "Bank Acc"
        Me.gccBankAccNo.FieldName = "qBankAccNo"
        Me.gccBankAccNo.Name = "gccBankAccNo"
        Me.gccBankAccNo.Visible = True
        Me.gccBankAccNo.VisibleIndex = 28
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "AgentCode"
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.OptionsColumn.AllowEdit = False
        Me.gccAgentCode.OptionsColumn.ReadOnly = True
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 6
        '
        'gccUPFrCharRate
        '
        Me.gccUPFrCharRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUPFrCharRate.AppearanceCell.Options.UseBackColor = True
        Me.gccUPFrCharRate.Caption = "UPFr Char Rate"
        Me.gccUPFrCharRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccUPFrCharRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUPFrCharRate.FieldName = "UPFrCharRate"
        Me.gccUPFrCharRate.Name = "gccUPFrCharRate"
        Me.gccUPFrCharRate.Visible = True
        Me.gccUPFrCharRate.VisibleIndex = 16
        '
        'gccActSettleDate
        '
        Me.gccActSettleDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccActSettleDate.AppearanceCell.Options.UseBackColor = True
        Me.gccActSettleDate.Caption = "Settle Date"
        Me.gccActSettleDate.DisplayFormat.FormatString = "d"
        Me.gccActSettleDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccActSettleDate.FieldName = "PayDate"
        Me.gccActSettleDate.Name = "gccActSettleDate"
        Me.gccActSettleDate.Visible = True
        Me.gccActSettleDate.VisibleIndex = 10
        '
        'gccValueDate
        '
        Me.gccValueDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccValueDate.AppearanceCell.Options.UseBackColor = True
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.DisplayFormat.FormatString = "d"
        Me.gccValueDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 9
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.DisplayFormat.FormatString = "d"
        Me.gccTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.ReadOnly = True
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 8
        '
        'gccOrderPrice
        '
        Me.gccOrderPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOrderPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccOrderPrice.Caption = "Trn Price"
        Me.gccOrderPrice.DisplayFormat.FormatString = "f6"
        Me.gccOrderPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderPrice.FieldName = "TranPrice"
        Me.gccOrderPrice.Name = "gccOrderPrice"
        Me.gccOrderPrice.Visible = True
        Me.gccOrderPrice.VisibleIndex = 14
        '
        'gccTrnDesc
        '
        Me.gccTrnDesc.Caption = "Transaction Type"
        Me.gccTrnDesc.FieldName = "TrnDesc"
        Me.gccTrnDesc.Name = "gccTrnDesc"
        Me.gccTrnDesc.OptionsColumn.AllowEdit = False
        Me.gccTrnDesc.OptionsColumn.ReadOnly = True
        Me.gccTrnDesc.Visible = True
        Me.gccTrnDesc.VisibleIndex = 7
        '
        'cmbCampaignCode
        '
        Me.cmbCampaignCode.Location = New System.Drawing.Point(137, 226)
        Me.cmbCampaignCode.Name = "cmbCampaignCode"
        Me.cmbCampaignCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCampaignCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCampaignCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.cmbCampaignCode.Properties.DropDownRows = 8
        Me.cmbCampaignCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCampaignCode.Properties.HotTrackItems = False
        Me.cmbCampaignCode.Properties.NullText = ""
        Me.cmbCampaignCode.Properties.PopupWidth = 350
        Me.cmbCampaignCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCampaignCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCampaignCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCampaignCode.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem11.Text = "Campaign"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please Enter Campaign Code"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbCampaignCode.SuperTip = SuperToolTip11
        Me.cmbCampaignCode.TabIndex = 118
        '
        'gccCpgUpfrontAmt
        '
        Me.gccCpgUpfrontAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCpgUpfrontAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccCpgUpfrontAmt.Caption = "Campaign Upfont"
        Me.gccCpgUpfrontAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCpgUpfrontAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCpgUpfrontAmt.FieldName = "CpgUpFrAmt"
        Me.gccCpgUpfrontAmt.Name = "gccCpgUpfrontAmt"
        Me.gccCpgUpfrontAmt.Visible = True
        Me.gccCpgUpfrontAmt.VisibleIndex = 18
        '
        'gccAccName
        '
        Me.gccAccName.Caption = "Fund Name"
        Me.gccAccName.FieldName = "FundName"
        Me.gccAccName.Name = "gccAccName"
        Me.gccAccName.OptionsColumn.AllowEdit = False
        Me.gccAccName.OptionsColumn.ReadOnly = True
        Me.gccAccName.Visible = True
        Me.gccAccName.VisibleIndex = 4
        '
        'gccOriAccCode
        '
        Me.gccOriAccCode.Caption = "Alt. Fund Code"
        Me.gccOriAccCode.FieldName = "FundPrefixMap"
        Me.gccOriAccCode.Name = "gccOriAccCode"
        Me.gccOriAccCode.OptionsColumn.AllowEdit = False
        Me.gccOriAccCode.OptionsColumn.ReadOnly = True
        Me.gccOriAccCode.Visible = True
        Me.gccOriAccCode.VisibleIndex = 3
        '
        'gccAccountCode
        '
        Me.gccAccountCode.Caption = "Fund Code"
        Me.gccAccountCode.FieldName = "qFundCode"
        Me.gccAccountCode.Name = "gccAccountCode"
        Me.gccAccountCode.OptionsColumn.AllowEdit = False
        Me.gccAccountCode.OptionsColumn.ReadOnly = True
        Me.gccAccountCode.Visible = True
        Me.gccAccountCode.VisibleIndex = 2
        '
        'gccOrderID
        '
        Me.gccOrderID.Caption = "Trn ID"
        Me.gccOrderID.FieldName = "qEventTrxID"
        Me.gccOrderID.Name = "gccOrderID"
        Me.gccOrderID.OptionsColumn.AllowEdit = False
        Me.gccOrderID.OptionsColumn.ReadOnly = True
        Me.gccOrderID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qUTFTrnID", "Total:")})
        Me.gccOrderID.Visible = True
        Me.gccOrderID.VisibleIndex = 1
        '
        'RPBtnDelete
        '
        Me.RPBtnDelete.AutoHeight = False
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.RPBtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Cancel", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RPBtnDelete.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RPBtnDelete.Name = "RPBtnDelete"
        Me.RPBtnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 45
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gvOrderList
        '
        Me.gvOrderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccOrderID, Me.gccAccountCode, Me.gccOriAccCode, Me.gccAccName, Me.gccStockCode, Me.gccAgentCode, Me.gccTrnDesc, Me.gccTradeDate, Me.gccValueDate, Me.gccActSettleDate, Me.gccSettCurrency, Me.gccEffectiveCancelPrice, Me.gccOrderUnits, Me.gccOrderPrice, Me.gccGrossProceed, Me.gccUPFrCharRate, Me.gccUPFrChargeAmt, Me.gccCpgUpfrontAmt, Me.gccServiceFee, Me.gccBankCharges, Me.gccBaseCommRate, Me.gccBaseCommAmt, Me.gccCpgCommAmt, Me.gccUpfrontGST, Me.gccNetInvAmt, Me.gccNetProceed, Me.gccCPCode, Me.gccBankAccNo, Me.gccReferenceNo, Me.gccRemarks, Me.gccTrnCode, Me.gccTranExpenses})
        GridFormatRule1.Column = Me.gccGrossProceed
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccUPFrChargeAmt
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccBaseCommAmt
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = "0"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccBankCharges
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = "0"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue5.Value1 = "0"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccNetProceed
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format5"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = "0"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        GridFormatRule7.Column = Me.gccOrderUnits
        GridFormatRule7.Description = Nothing
        GridFormatRule7.Name = "Format6"
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue7.Value1 = "0"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Description = Nothing
        GridFormatRule8.Name = "Format7"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = CType(1, Short)
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule9.Description = Nothing
        GridFormatRule9.Name = "Format8"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Appearance.Options.UseFont = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = "N"
        GridFormatRule9.Rule = FormatConditionRuleValue9
        Me.gvOrderList.FormatRules.Add(GridFormatRule1)
        Me.gvOrderList.FormatRules.Add(GridFormatRule2)
        Me.gvOrderList.FormatRules.Add(GridFormatRule3)
        Me.gvOrderList.FormatRules.Add(GridFormatRule4)
        Me.gvOrderList.FormatRules.Add(GridFormatRule5)
        Me.gvOrderList.FormatRules.Add(GridFormatRule6)
        Me.gvOrderList.FormatRules.Add(GridFormatRule7)
        Me.gvOrderList.FormatRules.Add(GridFormatRule8)
        Me.gvOrderList.FormatRules.Add(GridFormatRule9)
        Me.gvOrderList.GridControl = Me.gcOrderList
        Me.gvOrderList.Name = "gvOrderList"
        Me.gvOrderList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvOrderList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvOrderList.OptionsView.ColumnAutoWidth = False
        Me.gvOrderList.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.gvOrderList.OptionsView.ShowFooter = True
        Me.gvOrderList.OptionsView.ShowGroupPanel = False
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 5
        '
        'gccSettCurrency
        '
        Me.gccSettCurrency.Caption = "Currency"
        Me.gccSettCurrency.FieldName = "SettCurrency"
        Me.gccSettCurrency.Name = "gccSettCurrency"
        Me.gccSettCurrency.OptionsColumn.AllowEdit = False
        Me.gccSettCurrency.Visible = True
        Me.gccSettCurrency.VisibleIndex = 11
        '
        'gccEffectiveCancelPrice
        '
        Me.gccEffectiveCancelPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccEffectiveCancelPrice.AppearanceCell.Options.UseBackColor = True
        Me.gccEffectiveCancelPrice.Caption = "EffectiveCancelPrice"
        Me.gccEffectiveCancelPrice.DisplayFormat.FormatString = "f6"
        Me.gccEffectiveCancelPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEffectiveCancelPrice.FieldName = "EffectiveCancelPrice"
        Me.gccEffectiveCancelPrice.Name = "gccEffectiveCancelPrice"
        Me.gccEffectiveCancelPrice.Visible = True
        Me.gccEffectiveCancelPrice.VisibleIndex = 12
        '
        'gccServiceFee
        '
        Me.gccServiceFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccServiceFee.AppearanceCell.Options.UseBackColor = True
        Me.gccServiceFee.Caption = "Service Fee"
        Me.gccServiceFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccServiceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccServiceFee.FieldName = "ServiceFee"
        Me.gccServiceFee.MinWidth = 21
        Me.gccServiceFee.Name = "gccServiceFee"
        Me.gccServiceFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ServiceFee", "{0:n2}")})
        Me.gccServiceFee.Visible = True
        Me.gccServiceFee.VisibleIndex = 19
        '
        'gccBaseCommRate
        '
        Me.gccBaseCommRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccBaseCommRate.AppearanceCell.Options.UseBackColor = True
        Me.gccBaseCommRate.Caption = "BaseCommRate"
        Me.gccBaseCommRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccBaseCommRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBaseCommRate.FieldName = "BaseCommRate"
        Me.gccBaseCommRate.Name = "gccBaseCommRate"
        Me.gccBaseCommRate.Visible = True
        Me.gccBaseCommRate.VisibleIndex = 21
        '
        'gccUpfrontGST
        '
        Me.gccUpfrontGST.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccUpfrontGST.AppearanceCell.Options.UseBackColor = True
        Me.gccUpfrontGST.Caption = "GSTAmount"
        Me.gccUpfrontGST.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUpfrontGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUpfrontGST.FieldName = "VAT"
        Me.gccUpfrontGST.Name = "gccUpfrontGST"
        Me.gccUpfrontGST.Visible = True
        Me.gccUpfrontGST.VisibleIndex = 24
        '
        'gccNetInvAmt
        '
        Me.gccNetInvAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccNetInvAmt.AppearanceCell.Options.UseBackColor = True
        Me.gccNetInvAmt.Caption = "Net Inv. Amount"
        Me.gccNetInvAmt.FieldName = "SCNetInvAmt"
        Me.gccNetInvAmt.Name = "gccNetInvAmt"
        Me.gccNetInvAmt.OptionsColumn.AllowEdit = False
        Me.gccNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Selection, "NetInvAmt", "{0:n2}")})
        Me.gccNetInvAmt.Visible = True
        Me.gccNetInvAmt.VisibleIndex = 25
        '
        'gccCPCode
        '
        Me.gccCPCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCPCode.AppearanceCell.Options.UseBackColor = True
        Me.gccCPCode.Caption = "CP Code"
        Me.gccCPCode.FieldName = "qCPCode"
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.Visible = True
        Me.gccCPCode.VisibleIndex = 27
        '
        'gccTranExpenses
        '
        Me.gccTranExpenses.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccTranExpenses.AppearanceCell.Options.UseBackColor = True
        Me.gccTranExpenses.Caption = "Tran Expenses"
        Me.gccTranExpenses.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTranExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranExpenses.FieldName = "TranExpenses"
        Me.gccTranExpenses.MinWidth = 21
        Me.gccTranExpenses.Name = "gccTranExpenses"
        Me.gccTranExpenses.Width = 81
        '
        'gcOrderList
        '
        Me.gcOrderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOrderList.Location = New System.Drawing.Point(0, 0)
        Me.gcOrderList.MainView = Me.gvOrderList
        Me.gcOrderList.Name = "gcOrderList"
        Me.gcOrderList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RPBtnDelete, Me.RepositoryItemCheckEdit1})
        Me.gcOrderList.Size = New System.Drawing.Size(352, 658)
        Me.gcOrderList.TabIndex = 0
        Me.gcOrderList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOrderList})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.gcOrderList)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(352, 658)
        Me.XtraTabPage3.Text = "Transaction List"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.AppearancePage.Header.Font = New System.Drawing.Font("Sylfaen", 10.0!)
        Me.XtraTabControl2.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl2.Size = New System.Drawing.Size(354, 686)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3})
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "UTF DEAL ENTRY SCREEN"
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(86, 15)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TextEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.TextEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Size = New System.Drawing.Size(210, 22)
        Me.TextEdit1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PicHeader)
        Me.PanelControl1.Controls.Add(Me.TextEdit1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(835, 54)
        Me.PanelControl1.TabIndex = 1
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(56, 55)
        Me.PicHeader.TabIndex = 6
        '
        'btnExcel
        '
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(2, 2)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(110, 69)
        ToolTipTitleItem12.Text = "Export to Excel"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Click to Export Grid Data to Excel"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.btnExcel.SuperTip = SuperToolTip12
        Me.btnExcel.TabIndex = 5
        Me.btnExcel.Text = "Export to Excel"
        '
        'btnEnquiry
        '
        Me.btnEnquiry.ImageOptions.Image = CType(resources.GetObject("btnEnquiry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnquiry.Location = New System.Drawing.Point(152, 211)
        Me.btnEnquiry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(114, 49)
        ToolTipTitleItem13.Text = "Enquiry"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Click to search for Order Transactions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Search Items:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. Trade Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Fund Code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Account Code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. Agent Code"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.btnEnquiry.SuperTip = SuperToolTip13
        Me.btnEnquiry.TabIndex = 6
        Me.btnEnquiry.Text = "Enquiry"
        '
        'btnESave
        '
        Me.btnESave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnESave.ImageOptions.Image = CType(resources.GetObject("btnESave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnESave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnESave.Location = New System.Drawing.Point(722, 2)
        Me.btnESave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnESave.Name = "btnESave"
        Me.btnESave.Size = New System.Drawing.Size(109, 69)
        ToolTipTitleItem14.Text = "Update"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Click to update selected transactions"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.btnESave.SuperTip = SuperToolTip14
        Me.btnESave.TabIndex = 7
        Me.btnESave.Text = "Update"
        '
        'cmbEStockCode
        '
        Me.cmbEStockCode.Location = New System.Drawing.Point(137, 99)
        Me.cmbEStockCode.Name = "cmbEStockCode"
        Me.cmbEStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbEStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.cmbEStockCode.Properties.DropDownRows = 8
        Me.cmbEStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbEStockCode.Properties.HotTrackItems = False
        Me.cmbEStockCode.Properties.NullText = ""
        Me.cmbEStockCode.Properties.PopupWidth = 350
        Me.cmbEStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEStockCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem15.Text = "Account Code"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Account Code"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.cmbEStockCode.SuperTip = SuperToolTip15
        Me.cmbEStockCode.TabIndex = 76
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(14, 252)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl14.TabIndex = 175
        Me.LabelControl14.Text = "Bank Account No."
        '
        'lblAgentCode
        '
        Me.lblAgentCode.Location = New System.Drawing.Point(14, 137)
        Me.lblAgentCode.Name = "lblAgentCode"
        Me.lblAgentCode.Size = New System.Drawing.Size(57, 13)
        Me.lblAgentCode.TabIndex = 121
        Me.lblAgentCode.Text = "Agent Code"
        '
        'txtEPFTransactionCode
        '
        Me.txtEPFTransactionCode.Location = New System.Drawing.Point(137, 388)
        Me.txtEPFTransactionCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEPFTransactionCode.Name = "txtEPFTransactionCode"
        Me.txtEPFTransactionCode.Properties.MaxLength = 10
        Me.txtEPFTransactionCode.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem16.Text = "Cheque No"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Please Enter Cheque No"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.txtEPFTransactionCode.SuperTip = SuperToolTip16
        Me.txtEPFTransactionCode.TabIndex = 128
        '
        'lblBankCharges
        '
        Me.lblBankCharges.Location = New System.Drawing.Point(341, 345)
        Me.lblBankCharges.Name = "lblBankCharges"
        Me.lblBankCharges.Size = New System.Drawing.Size(66, 13)
        Me.lblBankCharges.TabIndex = 154
        Me.lblBankCharges.Text = "Bank Charges"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(14, 386)
        Me.LabelControl12.MinimumSize = New System.Drawing.Size(95, 20)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(102, 20)
        Me.LabelControl12.TabIndex = 174
        Me.LabelControl12.Text = "EPF TransactionCode"
        '
        'calcBaseCommAmt
        '
        Me.calcBaseCommAmt.Location = New System.Drawing.Point(474, 250)
        Me.calcBaseCommAmt.Name = "calcBaseCommAmt"
        Me.calcBaseCommAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcBaseCommAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcBaseCommAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcBaseCommAmt.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem17.Text = "Base Commission Amount"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Base Commission Amount"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.calcBaseCommAmt.SuperTip = SuperToolTip17
        Me.calcBaseCommAmt.TabIndex = 144
        '
        'txtReleaseControl
        '
        Me.txtReleaseControl.Location = New System.Drawing.Point(137, 362)
        Me.txtReleaseControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtReleaseControl.Name = "txtReleaseControl"
        Me.txtReleaseControl.Properties.MaxLength = 2
        Me.txtReleaseControl.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem18.Text = "Cheque No"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please Enter Cheque No"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.txtReleaseControl.SuperTip = SuperToolTip18
        Me.txtReleaseControl.TabIndex = 127
        '
        'lblAccountCode
        '
        Me.lblAccountCode.Location = New System.Drawing.Point(14, 111)
        Me.lblAccountCode.Name = "lblAccountCode"
        Me.lblAccountCode.Size = New System.Drawing.Size(52, 13)
        Me.lblAccountCode.TabIndex = 119
        Me.lblAccountCode.Text = "Fund Code"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(14, 360)
        Me.LabelControl11.MinimumSize = New System.Drawing.Size(95, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(95, 20)
        Me.LabelControl11.TabIndex = 173
        Me.LabelControl11.Text = "Release Control"
        '
        'lblBaseCommAmt
        '
        Me.lblBaseCommAmt.Location = New System.Drawing.Point(341, 254)
        Me.lblBaseCommAmt.Name = "lblBaseCommAmt"
        Me.lblBaseCommAmt.Size = New System.Drawing.Size(95, 13)
        Me.lblBaseCommAmt.TabIndex = 153
        Me.lblBaseCommAmt.Text = "Base Comm Amount"
        '
        'txtReferenceId
        '
        Me.txtReferenceId.Location = New System.Drawing.Point(137, 338)
        Me.txtReferenceId.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtReferenceId.Name = "txtReferenceId"
        Me.txtReferenceId.Properties.MaxLength = 50
        Me.txtReferenceId.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem19.Text = "Cheque No"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Please Enter Cheque No"
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.txtReferenceId.SuperTip = SuperToolTip19
        Me.txtReferenceId.TabIndex = 125
        '
        'calcBankCharges
        '
        Me.calcBankCharges.Location = New System.Drawing.Point(474, 341)
        Me.calcBankCharges.Name = "calcBankCharges"
        Me.calcBankCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcBankCharges.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcBankCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcBankCharges.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem20.Text = "Bank Charges"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Please Enter Bank Charges Amount"
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.calcBankCharges.SuperTip = SuperToolTip20
        Me.calcBankCharges.TabIndex = 151
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(14, 338)
        Me.LabelControl10.MinimumSize = New System.Drawing.Size(95, 20)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(95, 20)
        Me.LabelControl10.TabIndex = 172
        Me.LabelControl10.Text = "Reference Id"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(14, 88)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(54, 13)
        Me.lblFundCode.TabIndex = 116
        Me.lblFundCode.Text = "Stock Code"
        '
        'txtActualCommRate
        '
        Me.txtActualCommRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtActualCommRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtActualCommRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtActualCommRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtActualCommRate.Location = New System.Drawing.Point(602, 323)
        Me.txtActualCommRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActualCommRate.Name = "txtActualCommRate"
        Me.txtActualCommRate.ReadOnly = True
        Me.txtActualCommRate.Size = New System.Drawing.Size(86, 13)
        Me.txtActualCommRate.TabIndex = 171
        Me.txtActualCommRate.Text = "txtActualCommRate"
        '
        'calcUpfRebate
        '
        Me.calcUpfRebate.Location = New System.Drawing.Point(474, 181)
        Me.calcUpfRebate.Name = "calcUpfRebate"
        Me.calcUpfRebate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfRebate.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcUpfRebate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfRebate.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem21.Text = "Upfront Adjustment"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Please Enter Upfront Charge Adjustment Amount"
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.calcUpfRebate.SuperTip = SuperToolTip21
        Me.calcUpfRebate.TabIndex = 140
        '
        'txtCpgCommRate
        '
        Me.txtCpgCommRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtCpgCommRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCpgCommRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtCpgCommRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtCpgCommRate.Location = New System.Drawing.Point(602, 277)
        Me.txtCpgCommRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCpgCommRate.Name = "txtCpgCommRate"
        Me.txtCpgCommRate.ReadOnly = True
        Me.txtCpgCommRate.Size = New System.Drawing.Size(86, 13)
        Me.txtCpgCommRate.TabIndex = 170
        Me.txtCpgCommRate.Text = "txtCpgCommRate"
        Me.txtCpgCommRate.Visible = False
        '
        'dtpExpSettleDate
        '
        Me.dtpExpSettleDate.EditValue = Nothing
        Me.dtpExpSettleDate.Location = New System.Drawing.Point(137, 155)
        Me.dtpExpSettleDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpExpSettleDate.Name = "dtpExpSettleDate"
        Me.dtpExpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpExpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpExpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpExpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpExpSettleDate.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem22.Text = "Expected Settle Date"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Please Enter Expected Settle Date"
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.dtpExpSettleDate.SuperTip = SuperToolTip22
        Me.dtpExpSettleDate.TabIndex = 114
        '
        'txtCpgUpFrontRate
        '
        Me.txtCpgUpFrontRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtCpgUpFrontRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCpgUpFrontRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtCpgUpFrontRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtCpgUpFrontRate.Location = New System.Drawing.Point(602, 163)
        Me.txtCpgUpFrontRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCpgUpFrontRate.Name = "txtCpgUpFrontRate"
        Me.txtCpgUpFrontRate.ReadOnly = True
        Me.txtCpgUpFrontRate.Size = New System.Drawing.Size(86, 13)
        Me.txtCpgUpFrontRate.TabIndex = 169
        Me.txtCpgUpFrontRate.Text = "txtCpgUpFrontRate"
        Me.txtCpgUpFrontRate.Visible = False
        '
        'calcCommAdj
        '
        Me.calcCommAdj.Location = New System.Drawing.Point(474, 297)
        Me.calcCommAdj.Name = "calcCommAdj"
        Me.calcCommAdj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCommAdj.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCommAdj.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCommAdj.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem23.Text = "Base Commission Adjustment"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Please Enter Commission Adjustment Amount"
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.calcCommAdj.SuperTip = SuperToolTip23
        Me.calcCommAdj.TabIndex = 147
        '
        'txtBaseCommRate
        '
        Me.txtBaseCommRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtBaseCommRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBaseCommRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtBaseCommRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtBaseCommRate.Location = New System.Drawing.Point(605, 252)
        Me.txtBaseCommRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBaseCommRate.Name = "txtBaseCommRate"
        Me.txtBaseCommRate.ReadOnly = True
        Me.txtBaseCommRate.Size = New System.Drawing.Size(86, 13)
        Me.txtBaseCommRate.TabIndex = 168
        Me.txtBaseCommRate.Text = "txtBaseCommRate"
        '
        'dtpActualSettle
        '
        Me.dtpActualSettle.EditValue = Nothing
        Me.dtpActualSettle.Location = New System.Drawing.Point(137, 179)
        Me.dtpActualSettle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpActualSettle.Name = "dtpActualSettle"
        Me.dtpActualSettle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpActualSettle.Properties.Appearance.Options.UseBackColor = True
        Me.dtpActualSettle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpActualSettle.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpActualSettle.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem24.Text = "Actual Settle Date"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Please Enter Actual Settle Date"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.dtpActualSettle.SuperTip = SuperToolTip24
        Me.dtpActualSettle.TabIndex = 115
        '
        'txtActualUpfRate
        '
        Me.txtActualUpfRate.BackColor = System.Drawing.SystemColors.Window
        Me.txtActualUpfRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtActualUpfRate.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.txtActualUpfRate.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtActualUpfRate.Location = New System.Drawing.Point(602, 208)
        Me.txtActualUpfRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtActualUpfRate.Name = "txtActualUpfRate"
        Me.txtActualUpfRate.ReadOnly = True
        Me.txtActualUpfRate.Size = New System.Drawing.Size(86, 13)
        Me.txtActualUpfRate.TabIndex = 167
        Me.txtActualUpfRate.Text = "txtActualUpfRate"
        '
        'calcTotCommAmt
        '
        Me.calcTotCommAmt.Enabled = False
        Me.calcTotCommAmt.Location = New System.Drawing.Point(474, 319)
        Me.calcTotCommAmt.Name = "calcTotCommAmt"
        Me.calcTotCommAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTotCommAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotCommAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotCommAmt.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem25.Text = "Total Commission Amount"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Total Commission Amount"
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        Me.calcTotCommAmt.SuperTip = SuperToolTip25
        Me.calcTotCommAmt.TabIndex = 149
        '
        'lblUpfrontChargeAmt
        '
        Me.lblUpfrontChargeAmt.Location = New System.Drawing.Point(341, 137)
        Me.lblUpfrontChargeAmt.Name = "lblUpfrontChargeAmt"
        Me.lblUpfrontChargeAmt.Size = New System.Drawing.Size(115, 13)
        Me.lblUpfrontChargeAmt.TabIndex = 150
        Me.lblUpfrontChargeAmt.Text = "Upfront Charge Amount"
        '
        'lblChequeNumber
        '
        Me.lblChequeNumber.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblChequeNumber.Appearance.Options.UseBackColor = True
        Me.lblChequeNumber.Location = New System.Drawing.Point(14, 314)
        Me.lblChequeNumber.MinimumSize = New System.Drawing.Size(95, 20)
        Me.lblChequeNumber.Name = "lblChequeNumber"
        Me.lblChequeNumber.Size = New System.Drawing.Size(95, 20)
        Me.lblChequeNumber.TabIndex = 158
        Me.lblChequeNumber.Text = "Payment Reference"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(341, 322)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(96, 13)
        Me.LabelControl13.TabIndex = 166
        Me.LabelControl13.Text = "Total Comm Amount"
        '
        'lblTrnCode
        '
        Me.lblTrnCode.Location = New System.Drawing.Point(14, 64)
        Me.lblTrnCode.Name = "lblTrnCode"
        Me.lblTrnCode.Size = New System.Drawing.Size(83, 13)
        Me.lblTrnCode.TabIndex = 110
        Me.lblTrnCode.Text = "Transaction Type"
        '
        'calcCpgCommAmt
        '
        Me.calcCpgCommAmt.Location = New System.Drawing.Point(474, 274)
        Me.calcCpgCommAmt.Name = "calcCpgCommAmt"
        Me.calcCpgCommAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCpgCommAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCpgCommAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCpgCommAmt.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem26.Text = "Campaign Commission Amount"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Campaign Commission Amount"
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.calcCpgCommAmt.SuperTip = SuperToolTip26
        Me.calcCpgCommAmt.TabIndex = 146
        '
        'txtChequeNo
        '
        Me.txtChequeNo.Location = New System.Drawing.Point(137, 316)
        Me.txtChequeNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem27.Text = "Cheque No"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Please Enter Cheque No"
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipItem27)
        Me.txtChequeNo.SuperTip = SuperToolTip27
        Me.txtChequeNo.TabIndex = 122
        '
        'lblCpgCommAmt
        '
        Me.lblCpgCommAmt.Location = New System.Drawing.Point(341, 276)
        Me.lblCpgCommAmt.Name = "lblCpgCommAmt"
        Me.lblCpgCommAmt.Size = New System.Drawing.Size(119, 13)
        Me.lblCpgCommAmt.TabIndex = 165
        Me.lblCpgCommAmt.Text = "Campaign Comm Amount"
        '
        'lblGrossProceed
        '
        Me.lblGrossProceed.Location = New System.Drawing.Point(341, 41)
        Me.lblGrossProceed.Name = "lblGrossProceed"
        Me.lblGrossProceed.Size = New System.Drawing.Size(37, 13)
        Me.lblGrossProceed.TabIndex = 143
        Me.lblGrossProceed.Text = "Amount"
        '
        'LblTotalUpfront
        '
        Me.LblTotalUpfront.Location = New System.Drawing.Point(341, 207)
        Me.LblTotalUpfront.Name = "LblTotalUpfront"
        Me.LblTotalUpfront.Size = New System.Drawing.Size(102, 13)
        Me.LblTotalUpfront.TabIndex = 164
        Me.LblTotalUpfront.Text = "Total Upfront Charge"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(14, 41)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(52, 13)
        Me.lblValueDate.TabIndex = 107
        Me.lblValueDate.Text = "Value Date"
        '
        'calcTotUpfCharge
        '
        Me.calcTotUpfCharge.Enabled = False
        Me.calcTotUpfCharge.Location = New System.Drawing.Point(474, 204)
        Me.calcTotUpfCharge.Name = "calcTotUpfCharge"
        Me.calcTotUpfCharge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcTotUpfCharge.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotUpfCharge.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotUpfCharge.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem28.Text = "Total Upfront Charge Amount"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Total Upfront Charge Amount"
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipItem28)
        Me.calcTotUpfCharge.SuperTip = SuperToolTip28
        Me.calcTotUpfCharge.TabIndex = 141
        '
        'lblPlan
        '
        Me.lblPlan.Location = New System.Drawing.Point(341, 389)
        Me.lblPlan.Name = "lblPlan"
        Me.lblPlan.Size = New System.Drawing.Size(20, 13)
        Me.lblPlan.TabIndex = 145
        Me.lblPlan.Text = "Plan"
        Me.lblPlan.Visible = False
        '
        'calcCpgUpfrontAmt
        '
        Me.calcCpgUpfrontAmt.Location = New System.Drawing.Point(474, 159)
        Me.calcCpgUpfrontAmt.Name = "calcCpgUpfrontAmt"
        Me.calcCpgUpfrontAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcCpgUpfrontAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCpgUpfrontAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCpgUpfrontAmt.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem29.Text = "Campaign Upfront Amount"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Campaign Upfront Amount"
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipItem29)
        Me.calcCpgUpfrontAmt.SuperTip = SuperToolTip29
        Me.calcCpgUpfrontAmt.TabIndex = 139
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(14, 16)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(54, 13)
        Me.lblTradeDate.TabIndex = 105
        Me.lblTradeDate.Text = "Trade Date"
        '
        'lblCpgUpFrontAmt
        '
        Me.lblCpgUpFrontAmt.Location = New System.Drawing.Point(341, 161)
        Me.lblCpgUpFrontAmt.Name = "lblCpgUpFrontAmt"
        Me.lblCpgUpFrontAmt.Size = New System.Drawing.Size(113, 13)
        Me.lblCpgUpFrontAmt.TabIndex = 163
        Me.lblCpgUpFrontAmt.Text = "Campaign Disc. Upfront"
        '
        'calcOrderPrice
        '
        Me.calcOrderPrice.Location = New System.Drawing.Point(474, 85)
        Me.calcOrderPrice.Name = "calcOrderPrice"
        Me.calcOrderPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcOrderPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcOrderPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcOrderPrice.Properties.MaskSettings.Set("mask", "f12")
        Me.calcOrderPrice.Properties.Precision = 12
        Me.calcOrderPrice.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem30.Text = "Order Price"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Please Enter Order Price"
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.calcOrderPrice.SuperTip = SuperToolTip30
        Me.calcOrderPrice.TabIndex = 136
        '
        'LblUpfrontGST
        '
        Me.LblUpfrontGST.Location = New System.Drawing.Point(341, 229)
        Me.LblUpfrontGST.Name = "LblUpfrontGST"
        Me.LblUpfrontGST.Size = New System.Drawing.Size(99, 13)
        Me.LblUpfrontGST.TabIndex = 162
        Me.LblUpfrontGST.Text = "Upfront GST Amount"
        '
        'lblCampaign
        '
        Me.lblCampaign.Location = New System.Drawing.Point(14, 229)
        Me.lblCampaign.Name = "lblCampaign"
        Me.lblCampaign.Size = New System.Drawing.Size(47, 13)
        Me.lblCampaign.TabIndex = 148
        Me.lblCampaign.Text = "Campaign"
        '
        'CalcUpfrontGSTAmt
        '
        Me.CalcUpfrontGSTAmt.Location = New System.Drawing.Point(474, 229)
        Me.CalcUpfrontGSTAmt.Name = "CalcUpfrontGSTAmt"
        Me.CalcUpfrontGSTAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcUpfrontGSTAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcUpfrontGSTAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUpfrontGSTAmt.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem31.Text = "Upfront Charge GST Amount"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Upfront Charge GST Amount"
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipItem31)
        Me.CalcUpfrontGSTAmt.SuperTip = SuperToolTip31
        Me.CalcUpfrontGSTAmt.TabIndex = 142
        '
        'calcOrderUnits
        '
        Me.calcOrderUnits.Location = New System.Drawing.Point(474, 61)
        Me.calcOrderUnits.Name = "calcOrderUnits"
        Me.calcOrderUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcOrderUnits.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.calcOrderUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcOrderUnits.Properties.MaskSettings.Set("mask", "n4")
        Me.calcOrderUnits.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem32.Text = "Order Units"
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "Please Enter Order Units"
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipItem32)
        Me.calcOrderUnits.SuperTip = SuperToolTip32
        Me.calcOrderUnits.TabIndex = 134
        '
        'lblOrderUnits
        '
        Me.lblOrderUnits.Location = New System.Drawing.Point(341, 64)
        Me.lblOrderUnits.Name = "lblOrderUnits"
        Me.lblOrderUnits.Size = New System.Drawing.Size(24, 13)
        Me.lblOrderUnits.TabIndex = 129
        Me.lblOrderUnits.Text = "Units"
        '
        'txtOrderID
        '
        Me.txtOrderID.Enabled = False
        Me.txtOrderID.Location = New System.Drawing.Point(474, 391)
        Me.txtOrderID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtOrderID.Properties.Appearance.Options.UseBackColor = True
        Me.txtOrderID.Size = New System.Drawing.Size(112, 20)
        ToolTipTitleItem33.Text = "Order ID"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "Order ID"
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        Me.txtOrderID.SuperTip = SuperToolTip33
        Me.txtOrderID.TabIndex = 108
        Me.txtOrderID.Visible = False
        '
        'lblOrderPrice
        '
        Me.lblOrderPrice.Location = New System.Drawing.Point(341, 88)
        Me.lblOrderPrice.Name = "lblOrderPrice"
        Me.lblOrderPrice.Size = New System.Drawing.Size(23, 13)
        Me.lblOrderPrice.TabIndex = 130
        Me.lblOrderPrice.Text = "Price"
        '
        'txtChargeCode
        '
        Me.txtChargeCode.Enabled = False
        Me.txtChargeCode.Location = New System.Drawing.Point(474, 390)
        Me.txtChargeCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtChargeCode.Name = "txtChargeCode"
        Me.txtChargeCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtChargeCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtChargeCode.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem34.Text = "Order ID"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Order ID"
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipItem34)
        Me.txtChargeCode.SuperTip = SuperToolTip34
        Me.txtChargeCode.TabIndex = 159
        Me.txtChargeCode.Visible = False
        '
        'cmbTrnCode
        '
        Me.cmbTrnCode.Location = New System.Drawing.Point(137, 61)
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTrnCode.Properties.Items.AddRange(New Object() {"Purchase", "Redeem"})
        Me.cmbTrnCode.Properties.Tag = "TRN"
        Me.cmbTrnCode.Size = New System.Drawing.Size(111, 20)
        ToolTipTitleItem35.Text = "Transaction Code"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Please Select Transaction Type"
        SuperToolTip35.Items.Add(ToolTipTitleItem35)
        SuperToolTip35.Items.Add(ToolTipItem35)
        Me.cmbTrnCode.SuperTip = SuperToolTip35
        Me.cmbTrnCode.TabIndex = 109
        Me.cmbTrnCode.Tag = "TRN"
        '
        'cmbEFundCode
        '
        Me.cmbEFundCode.Location = New System.Drawing.Point(137, 125)
        Me.cmbEFundCode.Name = "cmbEFundCode"
        Me.cmbEFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbEFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbEFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.cmbEFundCode.Properties.DropDownRows = 8
        Me.cmbEFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbEFundCode.Properties.HotTrackItems = False
        Me.cmbEFundCode.Properties.NullText = ""
        Me.cmbEFundCode.Properties.PopupWidth = 350
        Me.cmbEFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEFundCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem36.Text = "Fund Code"
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Please Enter Fund Code"
        SuperToolTip36.Items.Add(ToolTipTitleItem36)
        SuperToolTip36.Items.Add(ToolTipItem36)
        Me.cmbEFundCode.SuperTip = SuperToolTip36
        Me.cmbEFundCode.TabIndex = 75
        '
        'calcNetProceed
        '
        Me.calcNetProceed.Location = New System.Drawing.Point(474, 367)
        Me.calcNetProceed.Name = "calcNetProceed"
        Me.calcNetProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcNetProceed.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem37.Text = "Net Amount"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Order Amount - Upfront Charges - Bank Charges"
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        Me.calcNetProceed.SuperTip = SuperToolTip37
        Me.calcNetProceed.TabIndex = 152
        '
        'RGInvestMode
        '
        Me.RGInvestMode.Location = New System.Drawing.Point(474, 12)
        Me.RGInvestMode.Name = "RGInvestMode"
        Me.RGInvestMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Amount"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Units")})
        Me.RGInvestMode.Size = New System.Drawing.Size(148, 22)
        ToolTipTitleItem38.Text = "Investment Type"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Please Select Investment Type"
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        Me.RGInvestMode.SuperTip = SuperToolTip38
        Me.RGInvestMode.TabIndex = 132
        '
        'calcGrossProceed
        '
        Me.calcGrossProceed.Location = New System.Drawing.Point(474, 38)
        Me.calcGrossProceed.Name = "calcGrossProceed"
        Me.calcGrossProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcGrossProceed.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem39.Text = "Order Amount"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Please Enter Order Amount"
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        Me.calcGrossProceed.SuperTip = SuperToolTip39
        Me.calcGrossProceed.TabIndex = 133
        '
        'lblInvestMode
        '
        Me.lblInvestMode.Location = New System.Drawing.Point(341, 16)
        Me.lblInvestMode.Name = "lblInvestMode"
        Me.lblInvestMode.Size = New System.Drawing.Size(46, 13)
        Me.lblInvestMode.TabIndex = 160
        Me.lblInvestMode.Text = "Invest By"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.lblPRSContributeType)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbPRSContributeType)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl10)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbCPCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbAgentCode)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpTradeDate)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbFundCode)
        Me.XtraScrollableControl1.Controls.Add(Me.dtpValueDate)
        Me.XtraScrollableControl1.Controls.Add(Me.cmbStockCode)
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
        Me.XtraScrollableControl1.Controls.Add(Me.calcNetProceed)
        Me.XtraScrollableControl1.Controls.Add(Me.RGInvestMode)
        Me.XtraScrollableControl1.Controls.Add(Me.calcGrossProceed)
        Me.XtraScrollableControl1.Controls.Add(Me.lblInvestMode)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(833, 545)
        Me.XtraScrollableControl1.TabIndex = 182
        '
        'lblPRSContributeType
        '
        Me.lblPRSContributeType.Location = New System.Drawing.Point(14, 297)
        Me.lblPRSContributeType.Name = "lblPRSContributeType"
        Me.lblPRSContributeType.Size = New System.Drawing.Size(100, 13)
        Me.lblPRSContributeType.TabIndex = 186
        Me.lblPRSContributeType.Text = "PRS Contribute Type"
        '
        'cmbPRSContributeType
        '
        Me.cmbPRSContributeType.Location = New System.Drawing.Point(137, 293)
        Me.cmbPRSContributeType.Name = "cmbPRSContributeType"
        Me.cmbPRSContributeType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbPRSContributeType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPRSContributeType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPRSContributeType.Properties.DropDownRows = 8
        Me.cmbPRSContributeType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPRSContributeType.Properties.HotTrackItems = False
        Me.cmbPRSContributeType.Properties.NullText = ""
        Me.cmbPRSContributeType.Properties.PopupWidth = 350
        Me.cmbPRSContributeType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPRSContributeType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPRSContributeType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPRSContributeType.Size = New System.Drawing.Size(147, 20)
        ToolTipTitleItem40.Text = "Bank Account No"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Please Select Bank Account No"
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        Me.cmbPRSContributeType.SuperTip = SuperToolTip40
        Me.cmbPRSContributeType.TabIndex = 187
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.PanelControl10.Controls.Add(Me.GroupControl3)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl10.Location = New System.Drawing.Point(0, 445)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(833, 100)
        Me.PanelControl10.TabIndex = 185
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.ListRemarks)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(829, 96)
        Me.GroupControl3.TabIndex = 184
        Me.GroupControl3.Text = "Holding Status"
        '
        'ListRemarks
        '
        Me.ListRemarks.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListRemarks.Location = New System.Drawing.Point(2, 23)
        Me.ListRemarks.Name = "ListRemarks"
        Me.ListRemarks.Size = New System.Drawing.Size(825, 71)
        Me.ListRemarks.TabIndex = 73
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.XtraScrollableControl1)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(833, 545)
        Me.PanelControl5.TabIndex = 0
        '
        'PanelControl7
        '
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.PanelControl5)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(833, 545)
        Me.PanelControl7.TabIndex = 2
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl7)
        Me.PanelControl3.Controls.Add(Me.PanelControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(833, 604)
        Me.PanelControl3.TabIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.PanelControl4.Controls.Add(Me.btnSave)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 545)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(833, 59)
        Me.PanelControl4.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(721, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 55)
        ToolTipTitleItem41.Text = "Save Orders"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Click to Save Orders"
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        Me.btnSave.SuperTip = SuperToolTip41
        Me.btnSave.TabIndex = 41
        Me.btnSave.Text = "Save"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisible = False
        Me.XtraTabPage1.Size = New System.Drawing.Size(833, 604)
        Me.XtraTabPage1.Text = "UTF Deal Entry"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 54)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(835, 632)
        Me.PanelControl2.TabIndex = 2
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Sylfaen", 10.0!)
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl1.Size = New System.Drawing.Size(835, 632)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControl8)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(833, 604)
        Me.XtraTabPage2.Text = "Edit and Reversal"
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.LabelControl7)
        Me.PanelControl8.Controls.Add(Me.ceActionType)
        Me.PanelControl8.Controls.Add(Me.LabelControl6)
        Me.PanelControl8.Controls.Add(Me.cmbETrnCode)
        Me.PanelControl8.Controls.Add(Me.PanelControl9)
        Me.PanelControl8.Controls.Add(Me.PanelControl6)
        Me.PanelControl8.Controls.Add(Me.LabelControl8)
        Me.PanelControl8.Controls.Add(Me.dtpEEndDate)
        Me.PanelControl8.Controls.Add(Me.btnEnquiry)
        Me.PanelControl8.Controls.Add(Me.LabelControl1)
        Me.PanelControl8.Controls.Add(Me.LabelControl3)
        Me.PanelControl8.Controls.Add(Me.LabelControl4)
        Me.PanelControl8.Controls.Add(Me.cmbEAgentCode)
        Me.PanelControl8.Controls.Add(Me.dtpEStartDate)
        Me.PanelControl8.Controls.Add(Me.LabelControl5)
        Me.PanelControl8.Controls.Add(Me.cmbEFundCode)
        Me.PanelControl8.Controls.Add(Me.cmbEStockCode)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(833, 604)
        Me.PanelControl8.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(24, 28)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl7.TabIndex = 114
        Me.LabelControl7.Text = "Action Type :"
        '
        'ceActionType
        '
        Me.ceActionType.Location = New System.Drawing.Point(137, 25)
        Me.ceActionType.Name = "ceActionType"
        Me.ceActionType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceActionType.Properties.Appearance.Options.UseBackColor = True
        Me.ceActionType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceActionType.Properties.Items.AddRange(New Object() {"Edit", "Reversal", "Cancellation"})
        Me.ceActionType.Properties.Tag = "TRN"
        Me.ceActionType.Size = New System.Drawing.Size(112, 20)
        ToolTipTitleItem42.Text = "Transaction Code"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Please Select Transaction Type"
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        Me.ceActionType.SuperTip = SuperToolTip42
        Me.ceActionType.TabIndex = 113
        Me.ceActionType.Tag = "TRN"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(24, 180)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl6.TabIndex = 112
        Me.LabelControl6.Text = "Transaction Type :"
        '
        'cmbETrnCode
        '
        Me.cmbETrnCode.Location = New System.Drawing.Point(137, 177)
        Me.cmbETrnCode.Name = "cmbETrnCode"
        Me.cmbETrnCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbETrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbETrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbETrnCode.Properties.Items.AddRange(New Object() {"ALL", "Purchase", "Redeem", "Switch In", "Switch Out", "Transfer In", "Transfer Out"})
        Me.cmbETrnCode.Properties.Tag = "TRN"
        Me.cmbETrnCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem43.Text = "Transaction Code"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Please Select Transaction Type"
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        Me.cmbETrnCode.SuperTip = SuperToolTip43
        Me.cmbETrnCode.TabIndex = 111
        Me.cmbETrnCode.Tag = "TRN"
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.ceReturnUpFrChar)
        Me.PanelControl9.Controls.Add(Me.lblEAccDate)
        Me.PanelControl9.Controls.Add(Me.ceBackDated)
        Me.PanelControl9.Controls.Add(Me.deAccBackDated)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl9.Location = New System.Drawing.Point(0, 480)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(833, 51)
        Me.PanelControl9.TabIndex = 89
        '
        'ceReturnUpFrChar
        '
        Me.ceReturnUpFrChar.Location = New System.Drawing.Point(420, 8)
        Me.ceReturnUpFrChar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ceReturnUpFrChar.Name = "ceReturnUpFrChar"
        Me.ceReturnUpFrChar.Properties.AutoWidth = True
        Me.ceReturnUpFrChar.Properties.Caption = "Return Up Front Charge?"
        Me.ceReturnUpFrChar.Size = New System.Drawing.Size(142, 18)
        Me.ceReturnUpFrChar.TabIndex = 137
        '
        'lblEAccDate
        '
        Me.lblEAccDate.Location = New System.Drawing.Point(104, 9)
        Me.lblEAccDate.Name = "lblEAccDate"
        Me.lblEAccDate.Size = New System.Drawing.Size(83, 13)
        Me.lblEAccDate.TabIndex = 113
        Me.lblEAccDate.Text = "Accounting Date:"
        '
        'ceBackDated
        '
        Me.ceBackDated.Location = New System.Drawing.Point(316, 7)
        Me.ceBackDated.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ceBackDated.Name = "ceBackDated"
        Me.ceBackDated.Properties.AutoWidth = True
        Me.ceBackDated.Properties.Caption = "Back Dated?"
        Me.ceBackDated.Size = New System.Drawing.Size(80, 18)
        Me.ceBackDated.TabIndex = 136
        '
        'deAccBackDated
        '
        Me.deAccBackDated.EditValue = Nothing
        Me.deAccBackDated.Location = New System.Drawing.Point(198, 6)
        Me.deAccBackDated.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.deAccBackDated.Name = "deAccBackDated"
        Me.deAccBackDated.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.deAccBackDated.Properties.Appearance.Options.UseBackColor = True
        Me.deAccBackDated.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deAccBackDated.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deAccBackDated.Size = New System.Drawing.Size(113, 20)
        ToolTipTitleItem44.Text = "Trade Date"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "Please Enter Trade Date"
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        Me.deAccBackDated.SuperTip = SuperToolTip44
        Me.deAccBackDated.TabIndex = 113
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.PanelControl6.Controls.Add(Me.btnESave)
        Me.PanelControl6.Controls.Add(Me.btnExcel)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(0, 531)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(833, 73)
        Me.PanelControl6.TabIndex = 88
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(24, 77)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl8.TabIndex = 85
        Me.LabelControl8.Text = "Trade Date To :"
        '
        'dtpEEndDate
        '
        Me.dtpEEndDate.EditValue = Nothing
        Me.dtpEEndDate.Location = New System.Drawing.Point(137, 74)
        Me.dtpEEndDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpEEndDate.Name = "dtpEEndDate"
        Me.dtpEEndDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEEndDate.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem45.Text = "Trade Date"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Please Enter Trade Date"
        SuperToolTip45.Items.Add(ToolTipTitleItem45)
        SuperToolTip45.Items.Add(ToolTipItem45)
        Me.dtpEEndDate.SuperTip = SuperToolTip45
        Me.dtpEEndDate.TabIndex = 84
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(24, 53)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl1.TabIndex = 78
        Me.LabelControl1.Text = "Trade Date From :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(24, 128)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl3.TabIndex = 79
        Me.LabelControl3.Text = "Fund Code :"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(24, 102)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl4.TabIndex = 80
        Me.LabelControl4.Text = "Stock Code :"
        '
        'cmbEAgentCode
        '
        Me.cmbEAgentCode.Location = New System.Drawing.Point(137, 151)
        Me.cmbEAgentCode.Name = "cmbEAgentCode"
        Me.cmbEAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbEAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.cmbEAgentCode.Properties.DropDownRows = 8
        Me.cmbEAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbEAgentCode.Properties.HotTrackItems = False
        Me.cmbEAgentCode.Properties.NullText = ""
        Me.cmbEAgentCode.Properties.PopupWidth = 350
        Me.cmbEAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbEAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEAgentCode.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem46.Text = "Agent Code"
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "Please Enter Agent Code"
        SuperToolTip46.Items.Add(ToolTipTitleItem46)
        SuperToolTip46.Items.Add(ToolTipItem46)
        Me.cmbEAgentCode.SuperTip = SuperToolTip46
        Me.cmbEAgentCode.TabIndex = 77
        '
        'dtpEStartDate
        '
        Me.dtpEStartDate.EditValue = Nothing
        Me.dtpEStartDate.Location = New System.Drawing.Point(137, 50)
        Me.dtpEStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpEStartDate.Name = "dtpEStartDate"
        Me.dtpEStartDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpEStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEStartDate.Size = New System.Drawing.Size(129, 20)
        ToolTipTitleItem47.Text = "Trade Date"
        ToolTipItem47.LeftIndent = 6
        ToolTipItem47.Text = "Please Enter Trade Date"
        SuperToolTip47.Items.Add(ToolTipTitleItem47)
        SuperToolTip47.Items.Add(ToolTipItem47)
        Me.dtpEStartDate.SuperTip = SuperToolTip47
        Me.dtpEStartDate.TabIndex = 74
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(24, 154)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl5.TabIndex = 81
        Me.LabelControl5.Text = "Agent Code :"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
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
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1199, 686)
        Me.SplitContainerControl1.SplitterPosition = 835
        Me.SplitContainerControl1.TabIndex = 1
        '
        'UCRPUTFDealEntryScr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UCRPUTFDealEntryScr"
        Me.Size = New System.Drawing.Size(1199, 686)
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettleMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFullRedeem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfChargeAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfChargeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCampaignCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPBtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOrderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcOrderList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEPFTransactionCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBaseCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReleaseControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBankCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfRebate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCommAdj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActualSettle.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActualSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidateTranType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCpgCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChequeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotUpfCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCpgUpfrontAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcOrderPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUpfrontGSTAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcOrderUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChargeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RGInvestMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidateOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cmbPRSContributeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.ListRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.ceActionType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbETrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        Me.PanelControl9.PerformLayout()
        CType(Me.ceReturnUpFrChar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceBackDated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccBackDated.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deAccBackDated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.dtpEEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
