Partial Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPPlacementBatchUpload))
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcPlacementBatchUpload = New DevExpress.XtraEditors.GroupControl()
        Me.ceAutoSettle = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbCustodianCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblCustodian = New DevExpress.XtraEditors.LabelControl()
        Me.pcReversal = New DevExpress.XtraEditors.PanelControl()
        Me.gcReversalInfo = New DevExpress.XtraEditors.GroupControl()
        Me.ceRevBackDated = New DevExpress.XtraEditors.CheckEdit()
        Me.teRevRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ceRevSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.gcReversalFilter = New DevExpress.XtraEditors.GroupControl()
        Me.btnRevLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.deRevTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRevFundGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnGenerateFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.pcPreMature = New DevExpress.XtraEditors.PanelControl()
        Me.gcPreMature = New DevExpress.XtraEditors.GroupControl()
        Me.cmbFundGrpCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ceSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.deUpliftDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.teRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.rgInterest = New DevExpress.XtraEditors.RadioGroup()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.rgType = New DevExpress.XtraEditors.RadioGroup()
        Me.lblOmnibus = New DevExpress.XtraEditors.LabelControl()
        Me.rgOmnibus = New DevExpress.XtraEditors.RadioGroup()
        Me.lblOffice = New DevExpress.XtraEditors.LabelControl()
        Me.rgOffice = New DevExpress.XtraEditors.RadioGroup()
        Me.gcPlacement = New DevExpress.XtraGrid.GridControl()
        Me.gvPlacement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcRollFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLimitTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLimitRuleMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCashLeft = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCashType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccMaturedate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccruedValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCustodian = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLimitThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTempTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundFullAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCycle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMsg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gcCshTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcCshTrnView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSelectRev = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcqEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIntRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRevMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRevAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMMUpliftTrn = New DevExpress.XtraGrid.GridControl()
        Me.gvMMUpliftTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityOri = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcPlacementBatchUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPlacementBatchUpload.SuspendLayout()
        CType(Me.ceAutoSettle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCustodianCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcReversal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcReversal.SuspendLayout()
        CType(Me.gcReversalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReversalInfo.SuspendLayout()
        CType(Me.ceRevBackDated.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRevRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceRevSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcReversalFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReversalFilter.SuspendLayout()
        CType(Me.deRevTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deRevTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRevFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.pcPreMature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcPreMature.SuspendLayout()
        CType(Me.gcPreMature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPreMature.SuspendLayout()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deUpliftDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deUpliftDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgInterest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOmnibus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOffice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMMUpliftTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMMUpliftTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcPlacementBatchUpload
        '
        Me.gcPlacementBatchUpload.Controls.Add(Me.ceAutoSettle)
        Me.gcPlacementBatchUpload.Controls.Add(Me.cmbCustodianCode)
        Me.gcPlacementBatchUpload.Controls.Add(Me.lblCustodian)
        Me.gcPlacementBatchUpload.Controls.Add(Me.pcReversal)
        Me.gcPlacementBatchUpload.Controls.Add(Me.PanelControl2)
        Me.gcPlacementBatchUpload.Controls.Add(Me.pcPreMature)
        Me.gcPlacementBatchUpload.Controls.Add(Me.lblType)
        Me.gcPlacementBatchUpload.Controls.Add(Me.rgType)
        Me.gcPlacementBatchUpload.Controls.Add(Me.lblOmnibus)
        Me.gcPlacementBatchUpload.Controls.Add(Me.rgOmnibus)
        Me.gcPlacementBatchUpload.Controls.Add(Me.lblOffice)
        Me.gcPlacementBatchUpload.Controls.Add(Me.rgOffice)
        Me.gcPlacementBatchUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPlacementBatchUpload.Location = New System.Drawing.Point(3, 3)
        Me.gcPlacementBatchUpload.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcPlacementBatchUpload.Name = "gcPlacementBatchUpload"
        Me.gcPlacementBatchUpload.Size = New System.Drawing.Size(2228, 369)
        Me.gcPlacementBatchUpload.TabIndex = 0
        Me.gcPlacementBatchUpload.Text = "gcPlacementBatchUpload"
        '
        'ceAutoSettle
        '
        Me.ceAutoSettle.Location = New System.Drawing.Point(520, 323)
        Me.ceAutoSettle.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ceAutoSettle.Name = "ceAutoSettle"
        Me.ceAutoSettle.Properties.Caption = "Auto Settle Maturity?"
        Me.ceAutoSettle.Size = New System.Drawing.Size(248, 36)
        Me.ceAutoSettle.TabIndex = 23
        '
        'cmbCustodianCode
        '
        Me.cmbCustodianCode.Location = New System.Drawing.Point(252, 321)
        Me.cmbCustodianCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmbCustodianCode.Name = "cmbCustodianCode"
        Me.cmbCustodianCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbCustodianCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem11.Text = "Fund Code"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip5.Items.Add(ToolTipTitleItem11)
        SuperToolTip5.Items.Add(ToolTipItem9)
        Me.cmbCustodianCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCustodianCode.Properties.DropDownRows = 8
        Me.cmbCustodianCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCustodianCode.Properties.HotTrackItems = False
        Me.cmbCustodianCode.Properties.NullText = ""
        Me.cmbCustodianCode.Properties.PopupWidth = 700
        Me.cmbCustodianCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCustodianCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCustodianCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCustodianCode.Size = New System.Drawing.Size(232, 40)
        Me.cmbCustodianCode.TabIndex = 22
        '
        'lblCustodian
        '
        Me.lblCustodian.Location = New System.Drawing.Point(60, 327)
        Me.lblCustodian.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.lblCustodian.Name = "lblCustodian"
        Me.lblCustodian.Size = New System.Drawing.Size(160, 25)
        Me.lblCustodian.TabIndex = 21
        Me.lblCustodian.Text = "Custodian Code :"
        '
        'pcReversal
        '
        Me.pcReversal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcReversal.Controls.Add(Me.gcReversalInfo)
        Me.pcReversal.Controls.Add(Me.gcReversalFilter)
        Me.pcReversal.Location = New System.Drawing.Point(840, 48)
        Me.pcReversal.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.pcReversal.Name = "pcReversal"
        Me.pcReversal.Size = New System.Drawing.Size(864, 313)
        Me.pcReversal.TabIndex = 8
        '
        'gcReversalInfo
        '
        Me.gcReversalInfo.Controls.Add(Me.ceRevBackDated)
        Me.gcReversalInfo.Controls.Add(Me.teRevRemarks)
        Me.gcReversalInfo.Controls.Add(Me.LabelControl5)
        Me.gcReversalInfo.Controls.Add(Me.ceRevSelectAll)
        Me.gcReversalInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcReversalInfo.Location = New System.Drawing.Point(400, 0)
        Me.gcReversalInfo.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcReversalInfo.Name = "gcReversalInfo"
        Me.gcReversalInfo.Size = New System.Drawing.Size(464, 313)
        Me.gcReversalInfo.TabIndex = 1
        Me.gcReversalInfo.Text = "Reversal Info"
        '
        'ceRevBackDated
        '
        Me.ceRevBackDated.Location = New System.Drawing.Point(136, 135)
        Me.ceRevBackDated.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ceRevBackDated.Name = "ceRevBackDated"
        Me.ceRevBackDated.Properties.Caption = "Back Dated?"
        Me.ceRevBackDated.Size = New System.Drawing.Size(284, 36)
        Me.ceRevBackDated.TabIndex = 15
        '
        'teRevRemarks
        '
        Me.teRevRemarks.Location = New System.Drawing.Point(136, 69)
        Me.teRevRemarks.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.teRevRemarks.Name = "teRevRemarks"
        Me.teRevRemarks.Size = New System.Drawing.Size(308, 40)
        Me.teRevRemarks.TabIndex = 14
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 75)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(94, 25)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Remarks :"
        '
        'ceRevSelectAll
        '
        Me.ceRevSelectAll.Location = New System.Drawing.Point(20, 269)
        Me.ceRevSelectAll.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ceRevSelectAll.Name = "ceRevSelectAll"
        Me.ceRevSelectAll.Properties.Caption = "Select All"
        Me.ceRevSelectAll.Size = New System.Drawing.Size(150, 36)
        Me.ceRevSelectAll.TabIndex = 12
        '
        'gcReversalFilter
        '
        Me.gcReversalFilter.Controls.Add(Me.btnRevLoad)
        Me.gcReversalFilter.Controls.Add(Me.deRevTradeDate)
        Me.gcReversalFilter.Controls.Add(Me.LabelControl8)
        Me.gcReversalFilter.Controls.Add(Me.cmbRevFundGrpCode)
        Me.gcReversalFilter.Controls.Add(Me.LabelControl7)
        Me.gcReversalFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcReversalFilter.Location = New System.Drawing.Point(0, 0)
        Me.gcReversalFilter.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcReversalFilter.Name = "gcReversalFilter"
        Me.gcReversalFilter.Size = New System.Drawing.Size(400, 313)
        Me.gcReversalFilter.TabIndex = 0
        Me.gcReversalFilter.Text = "Reversal Filter"
        '
        'btnRevLoad
        '
        Me.btnRevLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRevLoad.ImageOptions.Image = CType(resources.GetObject("btnRevLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRevLoad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRevLoad.Location = New System.Drawing.Point(156, 165)
        Me.btnRevLoad.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnRevLoad.Name = "btnRevLoad"
        Me.btnRevLoad.Size = New System.Drawing.Size(194, 62)
        Me.btnRevLoad.TabIndex = 20
        Me.btnRevLoad.Text = "Load"
        '
        'deRevTradeDate
        '
        Me.deRevTradeDate.EditValue = Nothing
        Me.deRevTradeDate.Location = New System.Drawing.Point(156, 115)
        Me.deRevTradeDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.deRevTradeDate.Name = "deRevTradeDate"
        Me.deRevTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deRevTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deRevTradeDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deRevTradeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deRevTradeDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deRevTradeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deRevTradeDate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.deRevTradeDate.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.deRevTradeDate.Size = New System.Drawing.Size(232, 40)
        Me.deRevTradeDate.TabIndex = 17
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 121)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(118, 25)
        Me.LabelControl8.TabIndex = 16
        Me.LabelControl8.Text = "Trade Date :"
        '
        'cmbRevFundGrpCode
        '
        Me.cmbRevFundGrpCode.Location = New System.Drawing.Point(156, 65)
        Me.cmbRevFundGrpCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmbRevFundGrpCode.Name = "cmbRevFundGrpCode"
        Me.cmbRevFundGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbRevFundGrpCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem8.Text = "Fund Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem6)
        Me.cmbRevFundGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, SerializableAppearanceObject4, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbRevFundGrpCode.Properties.DropDownRows = 8
        Me.cmbRevFundGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbRevFundGrpCode.Properties.HotTrackItems = False
        Me.cmbRevFundGrpCode.Properties.NullText = ""
        Me.cmbRevFundGrpCode.Properties.PopupWidth = 700
        Me.cmbRevFundGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbRevFundGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRevFundGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRevFundGrpCode.Size = New System.Drawing.Size(232, 40)
        Me.cmbRevFundGrpCode.TabIndex = 15
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 71)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(125, 25)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "Fund Group :"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnGenerateFile)
        Me.PanelControl2.Controls.Add(Me.btnBatchUpload)
        Me.PanelControl2.Controls.Add(Me.btnUpload)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1713, 45)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(512, 321)
        Me.PanelControl2.TabIndex = 1
        '
        'btnGenerateFile
        '
        Me.btnGenerateFile.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenerateFile.ImageOptions.Image = CType(resources.GetObject("btnGenerateFile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerateFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGenerateFile.Location = New System.Drawing.Point(252, 13)
        Me.btnGenerateFile.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnGenerateFile.Name = "btnGenerateFile"
        Me.btnGenerateFile.Size = New System.Drawing.Size(234, 144)
        Me.btnGenerateFile.TabIndex = 20
        Me.btnGenerateFile.Text = "btnGenerateFile"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(6, 169)
        Me.btnBatchUpload.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(234, 144)
        Me.btnBatchUpload.TabIndex = 19
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpload.Location = New System.Drawing.Point(252, 169)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(234, 144)
        Me.btnUpload.TabIndex = 18
        Me.btnUpload.Text = "btnUpload"
        '
        'pcPreMature
        '
        Me.pcPreMature.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcPreMature.Controls.Add(Me.gcPreMature)
        Me.pcPreMature.Location = New System.Drawing.Point(874, 50)
        Me.pcPreMature.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.pcPreMature.Name = "pcPreMature"
        Me.pcPreMature.Size = New System.Drawing.Size(568, 312)
        Me.pcPreMature.TabIndex = 7
        '
        'gcPreMature
        '
        Me.gcPreMature.Controls.Add(Me.cmbFundGrpCode)
        Me.gcPreMature.Controls.Add(Me.LabelControl4)
        Me.gcPreMature.Controls.Add(Me.ceSelectAll)
        Me.gcPreMature.Controls.Add(Me.deUpliftDate)
        Me.gcPreMature.Controls.Add(Me.LabelControl3)
        Me.gcPreMature.Controls.Add(Me.teRemarks)
        Me.gcPreMature.Controls.Add(Me.LabelControl2)
        Me.gcPreMature.Controls.Add(Me.LabelControl1)
        Me.gcPreMature.Controls.Add(Me.rgInterest)
        Me.gcPreMature.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPreMature.Location = New System.Drawing.Point(0, 0)
        Me.gcPreMature.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcPreMature.Name = "gcPreMature"
        Me.gcPreMature.Size = New System.Drawing.Size(568, 312)
        Me.gcPreMature.TabIndex = 0
        Me.gcPreMature.Text = "Pre-Mature Info"
        '
        'cmbFundGrpCode
        '
        Me.cmbFundGrpCode.Location = New System.Drawing.Point(190, 63)
        Me.cmbFundGrpCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmbFundGrpCode.Name = "cmbFundGrpCode"
        Me.cmbFundGrpCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundGrpCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem5.Text = "Fund Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem5)
        Me.cmbFundGrpCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundGrpCode.Properties.DropDownRows = 8
        Me.cmbFundGrpCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundGrpCode.Properties.HotTrackItems = False
        Me.cmbFundGrpCode.Properties.NullText = ""
        Me.cmbFundGrpCode.Properties.PopupWidth = 700
        Me.cmbFundGrpCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundGrpCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundGrpCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundGrpCode.Size = New System.Drawing.Size(300, 40)
        Me.cmbFundGrpCode.TabIndex = 13
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(44, 69)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(125, 25)
        Me.LabelControl4.TabIndex = 12
        Me.LabelControl4.Text = "Fund Group :"
        '
        'ceSelectAll
        '
        Me.ceSelectAll.Location = New System.Drawing.Point(44, 273)
        Me.ceSelectAll.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.ceSelectAll.Name = "ceSelectAll"
        Me.ceSelectAll.Properties.Caption = "Select All"
        Me.ceSelectAll.Size = New System.Drawing.Size(150, 36)
        Me.ceSelectAll.TabIndex = 11
        '
        'deUpliftDate
        '
        Me.deUpliftDate.EditValue = Nothing
        Me.deUpliftDate.Location = New System.Drawing.Point(190, 119)
        Me.deUpliftDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.deUpliftDate.Name = "deUpliftDate"
        Me.deUpliftDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deUpliftDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deUpliftDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.deUpliftDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deUpliftDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.deUpliftDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deUpliftDate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.DateTimeMaskManager))
        Me.deUpliftDate.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.deUpliftDate.Size = New System.Drawing.Size(242, 40)
        Me.deUpliftDate.TabIndex = 10
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(44, 125)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(114, 25)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Uplift Date :"
        '
        'teRemarks
        '
        Me.teRemarks.Location = New System.Drawing.Point(170, 223)
        Me.teRemarks.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.teRemarks.Name = "teRemarks"
        Me.teRemarks.Size = New System.Drawing.Size(386, 40)
        Me.teRemarks.TabIndex = 8
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(44, 229)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(94, 25)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Remarks :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(44, 181)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(165, 25)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Interest Receive :"
        '
        'rgInterest
        '
        Me.rgInterest.Location = New System.Drawing.Point(230, 163)
        Me.rgInterest.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rgInterest.Name = "rgInterest"
        Me.rgInterest.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgInterest.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "No"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Yes")})
        Me.rgInterest.Size = New System.Drawing.Size(260, 60)
        Me.rgInterest.TabIndex = 0
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(60, 87)
        Me.lblType.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(67, 25)
        Me.lblType.TabIndex = 5
        Me.lblType.Text = "lblType"
        '
        'rgType
        '
        Me.rgType.EditValue = CType(False, Object)
        Me.rgType.Location = New System.Drawing.Point(252, 69)
        Me.rgType.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rgType.Name = "rgType"
        Me.rgType.Properties.AccessibleName = ""
        Me.rgType.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgType.Properties.Appearance.Options.UseBackColor = True
        Me.rgType.Properties.Columns = 3
        Me.rgType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Placement", "Placement"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Pre-Mature", "Pre-Mature"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Reversal", "Reversal")})
        Me.rgType.Size = New System.Drawing.Size(550, 62)
        ToolTipTitleItem3.Text = "Cash Transaction Type"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection or Withdrawal"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem3)
        Me.rgType.SuperTip = SuperToolTip1
        Me.rgType.TabIndex = 6
        '
        'lblOmnibus
        '
        Me.lblOmnibus.Location = New System.Drawing.Point(60, 265)
        Me.lblOmnibus.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.lblOmnibus.Name = "lblOmnibus"
        Me.lblOmnibus.Size = New System.Drawing.Size(105, 25)
        Me.lblOmnibus.TabIndex = 3
        Me.lblOmnibus.Text = "lblOmnibus"
        '
        'rgOmnibus
        '
        Me.rgOmnibus.EditValue = CType(False, Object)
        Me.rgOmnibus.Location = New System.Drawing.Point(252, 248)
        Me.rgOmnibus.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rgOmnibus.Name = "rgOmnibus"
        Me.rgOmnibus.Properties.AccessibleName = ""
        Me.rgOmnibus.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgOmnibus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgOmnibus.Properties.Appearance.Options.UseBackColor = True
        Me.rgOmnibus.Properties.Columns = 2
        Me.rgOmnibus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Omnibus", "Omnibus"), New DevExpress.XtraEditors.Controls.RadioGroupItem("NonOmnibus", "Non-Omnibus")})
        Me.rgOmnibus.Size = New System.Drawing.Size(550, 60)
        ToolTipTitleItem7.Text = "Cash Transaction Type"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection or Withdrawal"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem8)
        Me.rgOmnibus.SuperTip = SuperToolTip4
        Me.rgOmnibus.TabIndex = 4
        '
        'lblOffice
        '
        Me.lblOffice.Location = New System.Drawing.Point(60, 175)
        Me.lblOffice.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.lblOffice.Name = "lblOffice"
        Me.lblOffice.Size = New System.Drawing.Size(77, 25)
        Me.lblOffice.TabIndex = 1
        Me.lblOffice.Text = "lblOffice"
        '
        'rgOffice
        '
        Me.rgOffice.EditValue = CType(False, Object)
        Me.rgOffice.Location = New System.Drawing.Point(252, 158)
        Me.rgOffice.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.rgOffice.Name = "rgOffice"
        Me.rgOffice.Properties.AccessibleName = ""
        Me.rgOffice.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgOffice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgOffice.Properties.Appearance.Options.UseBackColor = True
        Me.rgOffice.Properties.Columns = 2
        Me.rgOffice.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("BackOffice", "Back Office"), New DevExpress.XtraEditors.Controls.RadioGroupItem("FrontOffice", "Front Office")})
        Me.rgOffice.Size = New System.Drawing.Size(550, 60)
        ToolTipTitleItem9.Text = "Cash Transaction Type"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection or Withdrawal"
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        SuperToolTip6.Items.Add(ToolTipItem7)
        Me.rgOffice.SuperTip = SuperToolTip6
        Me.rgOffice.TabIndex = 2
        '
        'gcPlacement
        '
        Me.gcPlacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPlacement.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcPlacement.Location = New System.Drawing.Point(0, 0)
        Me.gcPlacement.MainView = Me.gvPlacement
        Me.gcPlacement.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcPlacement.Name = "gcPlacement"
        Me.gcPlacement.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCalcEdit1})
        Me.gcPlacement.Size = New System.Drawing.Size(2234, 663)
        Me.gcPlacement.TabIndex = 1
        Me.gcPlacement.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPlacement})
        '
        'gvPlacement
        '
        Me.gvPlacement.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcGroup, Me.gcSelection, Me.gcRollFlag, Me.gcFund, Me.gcMaturityPrinciple, Me.gcMaturityProfit, Me.gcPlaceDate, Me.gcMaturityDate, Me.gcTenor, Me.gcLimitTenor, Me.gcAmount, Me.gcLimitRuleMax, Me.gcRate, Me.gcProfit, Me.gcAdjustment, Me.gcTotal, Me.gcCashLeft, Me.gcFIDealer, Me.gcFI, Me.gcCashType, Me.gcCurrency, Me.gcBankAcc, Me.gcAccPlaceDate, Me.gcAccMaturedate, Me.gcAccruedValuation, Me.gcRemark, Me.gcStock, Me.gcCustodian, Me.gcKeyInDate, Me.gcKeyInBy, Me.gcLimitThreshold, Me.gcTempTranID, Me.gcVeto, Me.gcFundFullAmount, Me.gcCycle, Me.gcMsg})
        Me.gvPlacement.DetailHeight = 673
        Me.gvPlacement.GridControl = Me.gcPlacement
        Me.gvPlacement.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "fund", Me.gcFund, "Count={0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "matureprinciple", Me.gcMaturityPrinciple, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "matureprofit", Me.gcMaturityProfit, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "profit", Me.gcProfit, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "adjustment", Me.gcAdjustment, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "amount", Me.gcAmount, "SUM={0:C2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "total", Me.gcTotal, "SUM={0:C2}")})
        Me.gvPlacement.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gvPlacement.Name = "gvPlacement"
        Me.gvPlacement.OptionsEditForm.PopupEditFormWidth = 1372
        Me.gvPlacement.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvPlacement.OptionsView.GroupDrawMode = DevExpress.XtraGrid.Views.Grid.GroupDrawMode.Office2003
        Me.gvPlacement.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvPlacement.OptionsView.ShowFooter = True
        '
        'gcGroup
        '
        Me.gcGroup.Caption = "gcGroup"
        Me.gcGroup.FieldName = "group"
        Me.gcGroup.MinWidth = 40
        Me.gcGroup.Name = "gcGroup"
        Me.gcGroup.Width = 150
        '
        'gcSelection
        '
        Me.gcSelection.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSelection.AppearanceCell.Options.UseBackColor = True
        Me.gcSelection.AppearanceCell.Options.UseTextOptions = True
        Me.gcSelection.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcSelection.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcSelection.AppearanceHeader.Options.UseFont = True
        Me.gcSelection.AppearanceHeader.Options.UseTextOptions = True
        Me.gcSelection.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcSelection.Caption = "gcSelection"
        Me.gcSelection.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcSelection.FieldName = "selection"
        Me.gcSelection.MinWidth = 40
        Me.gcSelection.Name = "gcSelection"
        Me.gcSelection.Visible = True
        Me.gcSelection.VisibleIndex = 0
        Me.gcSelection.Width = 150
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gcRollFlag
        '
        Me.gcRollFlag.AppearanceCell.Options.UseTextOptions = True
        Me.gcRollFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcRollFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcRollFlag.AppearanceHeader.Options.UseFont = True
        Me.gcRollFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.gcRollFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcRollFlag.Caption = "gcRollFlag"
        Me.gcRollFlag.FieldName = "rollflag"
        Me.gcRollFlag.MinWidth = 40
        Me.gcRollFlag.Name = "gcRollFlag"
        Me.gcRollFlag.Visible = True
        Me.gcRollFlag.VisibleIndex = 1
        Me.gcRollFlag.Width = 150
        '
        'gcFund
        '
        Me.gcFund.AppearanceCell.Options.UseTextOptions = True
        Me.gcFund.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcFund.AppearanceHeader.Options.UseFont = True
        Me.gcFund.AppearanceHeader.Options.UseTextOptions = True
        Me.gcFund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFund.Caption = "gcFund"
        Me.gcFund.FieldName = "fund"
        Me.gcFund.MinWidth = 40
        Me.gcFund.Name = "gcFund"
        Me.gcFund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "fund", "{0}")})
        Me.gcFund.Visible = True
        Me.gcFund.VisibleIndex = 2
        Me.gcFund.Width = 150
        '
        'gcMaturityPrinciple
        '
        Me.gcMaturityPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMaturityPrinciple.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityPrinciple.AppearanceHeader.Options.UseTextOptions = True
        Me.gcMaturityPrinciple.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityPrinciple.Caption = "gcMaturityPrinciple"
        Me.gcMaturityPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcMaturityPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcMaturityPrinciple.FieldName = "matureprinciple"
        Me.gcMaturityPrinciple.MinWidth = 40
        Me.gcMaturityPrinciple.Name = "gcMaturityPrinciple"
        Me.gcMaturityPrinciple.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "matureprinciple", "SUM={0:#,##0.00;(#,##0.00);-}")})
        Me.gcMaturityPrinciple.Visible = True
        Me.gcMaturityPrinciple.VisibleIndex = 3
        Me.gcMaturityPrinciple.Width = 150
        '
        'gcMaturityProfit
        '
        Me.gcMaturityProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMaturityProfit.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityProfit.AppearanceHeader.Options.UseTextOptions = True
        Me.gcMaturityProfit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityProfit.Caption = "gcMaturityProfit"
        Me.gcMaturityProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcMaturityProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcMaturityProfit.FieldName = "matureprofit"
        Me.gcMaturityProfit.MinWidth = 40
        Me.gcMaturityProfit.Name = "gcMaturityProfit"
        Me.gcMaturityProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "matureprofit", "SUM={0:#,##0.00;(#,##0.00);-}")})
        Me.gcMaturityProfit.Visible = True
        Me.gcMaturityProfit.VisibleIndex = 4
        Me.gcMaturityProfit.Width = 150
        '
        'gcPlaceDate
        '
        Me.gcPlaceDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcPlaceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPlaceDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcPlaceDate.AppearanceHeader.Options.UseFont = True
        Me.gcPlaceDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcPlaceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcPlaceDate.Caption = "gcPlaceDate"
        Me.gcPlaceDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcPlaceDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcPlaceDate.FieldName = "placedate"
        Me.gcPlaceDate.MinWidth = 40
        Me.gcPlaceDate.Name = "gcPlaceDate"
        Me.gcPlaceDate.Visible = True
        Me.gcPlaceDate.VisibleIndex = 5
        Me.gcPlaceDate.Width = 150
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcMaturityDate.Caption = "gcMaturityDate"
        Me.gcMaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcMaturityDate.FieldName = "maturedate"
        Me.gcMaturityDate.MinWidth = 40
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 6
        Me.gcMaturityDate.Width = 150
        '
        'gcTenor
        '
        Me.gcTenor.AppearanceCell.Options.UseTextOptions = True
        Me.gcTenor.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTenor.AppearanceHeader.Options.UseFont = True
        Me.gcTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.gcTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTenor.Caption = "gcTenor"
        Me.gcTenor.FieldName = "tenor"
        Me.gcTenor.MinWidth = 40
        Me.gcTenor.Name = "gcTenor"
        Me.gcTenor.Visible = True
        Me.gcTenor.VisibleIndex = 7
        Me.gcTenor.Width = 150
        '
        'gcLimitTenor
        '
        Me.gcLimitTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcLimitTenor.AppearanceHeader.Options.UseFont = True
        Me.gcLimitTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.gcLimitTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcLimitTenor.Caption = "gcLimitTenor"
        Me.gcLimitTenor.FieldName = "LimitTenor"
        Me.gcLimitTenor.MinWidth = 40
        Me.gcLimitTenor.Name = "gcLimitTenor"
        Me.gcLimitTenor.Visible = True
        Me.gcLimitTenor.VisibleIndex = 8
        Me.gcLimitTenor.Width = 150
        '
        'gcAmount
        '
        Me.gcAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAmount.AppearanceHeader.Options.UseFont = True
        Me.gcAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAmount.Caption = "gcAmount"
        Me.gcAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcAmount.FieldName = "amount"
        Me.gcAmount.MinWidth = 40
        Me.gcAmount.Name = "gcAmount"
        Me.gcAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "amount", "SUM={0:#,##0.00;(#,##0.00);-}")})
        Me.gcAmount.Visible = True
        Me.gcAmount.VisibleIndex = 9
        Me.gcAmount.Width = 150
        '
        'gcLimitRuleMax
        '
        Me.gcLimitRuleMax.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcLimitRuleMax.AppearanceHeader.Options.UseFont = True
        Me.gcLimitRuleMax.AppearanceHeader.Options.UseTextOptions = True
        Me.gcLimitRuleMax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcLimitRuleMax.Caption = "gcLimitRuleMax"
        Me.gcLimitRuleMax.FieldName = "LimitRuleMax"
        Me.gcLimitRuleMax.MinWidth = 40
        Me.gcLimitRuleMax.Name = "gcLimitRuleMax"
        Me.gcLimitRuleMax.Visible = True
        Me.gcLimitRuleMax.VisibleIndex = 10
        Me.gcLimitRuleMax.Width = 150
        '
        'gcRate
        '
        Me.gcRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcRate.AppearanceHeader.Options.UseFont = True
        Me.gcRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcRate.Caption = "gcRate"
        Me.gcRate.DisplayFormat.FormatString = "#,####0.0000;(#,####0.0000);-"
        Me.gcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcRate.FieldName = "rate"
        Me.gcRate.MinWidth = 40
        Me.gcRate.Name = "gcRate"
        Me.gcRate.Visible = True
        Me.gcRate.VisibleIndex = 11
        Me.gcRate.Width = 150
        '
        'gcProfit
        '
        Me.gcProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcProfit.AppearanceHeader.Options.UseFont = True
        Me.gcProfit.AppearanceHeader.Options.UseTextOptions = True
        Me.gcProfit.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcProfit.Caption = "gcProfit"
        Me.gcProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcProfit.FieldName = "profit"
        Me.gcProfit.MinWidth = 40
        Me.gcProfit.Name = "gcProfit"
        Me.gcProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "profit", "SUM={0:#,##0.00;(#,##0.00);-}")})
        Me.gcProfit.Visible = True
        Me.gcProfit.VisibleIndex = 12
        Me.gcProfit.Width = 150
        '
        'gcAdjustment
        '
        Me.gcAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.gcAdjustment.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAdjustment.AppearanceHeader.Options.UseFont = True
        Me.gcAdjustment.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAdjustment.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAdjustment.Caption = "gcAdjustment"
        Me.gcAdjustment.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gcAdjustment.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcAdjustment.FieldName = "adjustment"
        Me.gcAdjustment.MinWidth = 40
        Me.gcAdjustment.Name = "gcAdjustment"
        Me.gcAdjustment.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "adjustment", "SUM={0:#,##0.00;(#,##0.00);-}")})
        Me.gcAdjustment.Visible = True
        Me.gcAdjustment.VisibleIndex = 13
        Me.gcAdjustment.Width = 150
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gcTotal
        '
        Me.gcTotal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTotal.AppearanceHeader.Options.UseFont = True
        Me.gcTotal.AppearanceHeader.Options.UseTextOptions = True
        Me.gcTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcTotal.Caption = "gcTotal"
        Me.gcTotal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcTotal.FieldName = "total"
        Me.gcTotal.MinWidth = 40
        Me.gcTotal.Name = "gcTotal"
        Me.gcTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "total", "SUM={0:#,##0.00;(#,##0.00);-}")})
        Me.gcTotal.Visible = True
        Me.gcTotal.VisibleIndex = 14
        Me.gcTotal.Width = 150
        '
        'gcCashLeft
        '
        Me.gcCashLeft.Caption = "gcCashLeft"
        Me.gcCashLeft.FieldName = "cashleft"
        Me.gcCashLeft.MinWidth = 40
        Me.gcCashLeft.Name = "gcCashLeft"
        Me.gcCashLeft.Width = 150
        '
        'gcFIDealer
        '
        Me.gcFIDealer.AppearanceCell.Options.UseTextOptions = True
        Me.gcFIDealer.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcFIDealer.AppearanceHeader.Options.UseFont = True
        Me.gcFIDealer.AppearanceHeader.Options.UseTextOptions = True
        Me.gcFIDealer.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFIDealer.Caption = "gcFIDealer"
        Me.gcFIDealer.FieldName = "dealer"
        Me.gcFIDealer.MinWidth = 40
        Me.gcFIDealer.Name = "gcFIDealer"
        Me.gcFIDealer.Visible = True
        Me.gcFIDealer.VisibleIndex = 15
        Me.gcFIDealer.Width = 150
        '
        'gcFI
        '
        Me.gcFI.AppearanceCell.Options.UseTextOptions = True
        Me.gcFI.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFI.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcFI.AppearanceHeader.Options.UseFont = True
        Me.gcFI.AppearanceHeader.Options.UseTextOptions = True
        Me.gcFI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcFI.Caption = "gcFI"
        Me.gcFI.FieldName = "fi"
        Me.gcFI.MinWidth = 40
        Me.gcFI.Name = "gcFI"
        Me.gcFI.Visible = True
        Me.gcFI.VisibleIndex = 16
        Me.gcFI.Width = 150
        '
        'gcCashType
        '
        Me.gcCashType.AppearanceCell.Options.UseTextOptions = True
        Me.gcCashType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcCashType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcCashType.AppearanceHeader.Options.UseFont = True
        Me.gcCashType.AppearanceHeader.Options.UseTextOptions = True
        Me.gcCashType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcCashType.Caption = "gcCashType"
        Me.gcCashType.FieldName = "cashtype"
        Me.gcCashType.MinWidth = 40
        Me.gcCashType.Name = "gcCashType"
        Me.gcCashType.Visible = True
        Me.gcCashType.VisibleIndex = 17
        Me.gcCashType.Width = 150
        '
        'gcCurrency
        '
        Me.gcCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gcCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcCurrency.AppearanceHeader.Options.UseFont = True
        Me.gcCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gcCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcCurrency.Caption = "gcCurrency"
        Me.gcCurrency.FieldName = "currency"
        Me.gcCurrency.MinWidth = 40
        Me.gcCurrency.Name = "gcCurrency"
        Me.gcCurrency.Visible = True
        Me.gcCurrency.VisibleIndex = 18
        Me.gcCurrency.Width = 150
        '
        'gcBankAcc
        '
        Me.gcBankAcc.AppearanceCell.Options.UseTextOptions = True
        Me.gcBankAcc.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcBankAcc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcBankAcc.AppearanceHeader.Options.UseFont = True
        Me.gcBankAcc.AppearanceHeader.Options.UseTextOptions = True
        Me.gcBankAcc.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcBankAcc.Caption = "gcBankAcc"
        Me.gcBankAcc.FieldName = "bankacc"
        Me.gcBankAcc.MinWidth = 40
        Me.gcBankAcc.Name = "gcBankAcc"
        Me.gcBankAcc.Visible = True
        Me.gcBankAcc.VisibleIndex = 19
        Me.gcBankAcc.Width = 150
        '
        'gcAccPlaceDate
        '
        Me.gcAccPlaceDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcAccPlaceDate.AppearanceCell.Options.UseBackColor = True
        Me.gcAccPlaceDate.AppearanceCell.Options.UseTextOptions = True
        Me.gcAccPlaceDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccPlaceDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccPlaceDate.AppearanceHeader.Options.UseFont = True
        Me.gcAccPlaceDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAccPlaceDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccPlaceDate.Caption = "gcAccPlaceDate"
        Me.gcAccPlaceDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcAccPlaceDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAccPlaceDate.FieldName = "accplacedate"
        Me.gcAccPlaceDate.MinWidth = 40
        Me.gcAccPlaceDate.Name = "gcAccPlaceDate"
        Me.gcAccPlaceDate.Visible = True
        Me.gcAccPlaceDate.VisibleIndex = 20
        Me.gcAccPlaceDate.Width = 150
        '
        'gcAccMaturedate
        '
        Me.gcAccMaturedate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcAccMaturedate.AppearanceCell.Options.UseBackColor = True
        Me.gcAccMaturedate.AppearanceCell.Options.UseTextOptions = True
        Me.gcAccMaturedate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccMaturedate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccMaturedate.AppearanceHeader.Options.UseFont = True
        Me.gcAccMaturedate.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAccMaturedate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccMaturedate.Caption = "gcAccMaturedate"
        Me.gcAccMaturedate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.gcAccMaturedate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAccMaturedate.FieldName = "accmaturedate"
        Me.gcAccMaturedate.MinWidth = 40
        Me.gcAccMaturedate.Name = "gcAccMaturedate"
        Me.gcAccMaturedate.Visible = True
        Me.gcAccMaturedate.VisibleIndex = 21
        Me.gcAccMaturedate.Width = 150
        '
        'gcAccruedValuation
        '
        Me.gcAccruedValuation.AppearanceCell.Options.UseTextOptions = True
        Me.gcAccruedValuation.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccruedValuation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccruedValuation.AppearanceHeader.Options.UseFont = True
        Me.gcAccruedValuation.AppearanceHeader.Options.UseTextOptions = True
        Me.gcAccruedValuation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcAccruedValuation.Caption = "gcAccruedValuation"
        Me.gcAccruedValuation.FieldName = "valuationmethod"
        Me.gcAccruedValuation.MinWidth = 40
        Me.gcAccruedValuation.Name = "gcAccruedValuation"
        Me.gcAccruedValuation.Visible = True
        Me.gcAccruedValuation.VisibleIndex = 22
        Me.gcAccruedValuation.Width = 150
        '
        'gcRemark
        '
        Me.gcRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcRemark.AppearanceHeader.Options.UseFont = True
        Me.gcRemark.AppearanceHeader.Options.UseTextOptions = True
        Me.gcRemark.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcRemark.Caption = "gcRemark"
        Me.gcRemark.FieldName = "remark"
        Me.gcRemark.MinWidth = 40
        Me.gcRemark.Name = "gcRemark"
        Me.gcRemark.Visible = True
        Me.gcRemark.VisibleIndex = 23
        Me.gcRemark.Width = 150
        '
        'gcStock
        '
        Me.gcStock.Caption = "gcStock"
        Me.gcStock.FieldName = "stock"
        Me.gcStock.MinWidth = 40
        Me.gcStock.Name = "gcStock"
        Me.gcStock.Width = 150
        '
        'gcCustodian
        '
        Me.gcCustodian.Caption = "gcCustodian"
        Me.gcCustodian.FieldName = "custodian"
        Me.gcCustodian.MinWidth = 40
        Me.gcCustodian.Name = "gcCustodian"
        Me.gcCustodian.Width = 150
        '
        'gcKeyInDate
        '
        Me.gcKeyInDate.Caption = "gcKeyInDate"
        Me.gcKeyInDate.FieldName = "keyindate"
        Me.gcKeyInDate.MinWidth = 40
        Me.gcKeyInDate.Name = "gcKeyInDate"
        Me.gcKeyInDate.Width = 150
        '
        'gcKeyInBy
        '
        Me.gcKeyInBy.Caption = "gcKeyInBy"
        Me.gcKeyInBy.FieldName = "keyinby"
        Me.gcKeyInBy.MinWidth = 40
        Me.gcKeyInBy.Name = "gcKeyInBy"
        Me.gcKeyInBy.Width = 150
        '
        'gcLimitThreshold
        '
        Me.gcLimitThreshold.Caption = "gcLimitThreshold"
        Me.gcLimitThreshold.FieldName = "LimitThreshold"
        Me.gcLimitThreshold.MinWidth = 40
        Me.gcLimitThreshold.Name = "gcLimitThreshold"
        Me.gcLimitThreshold.Width = 150
        '
        'gcTempTranID
        '
        Me.gcTempTranID.Caption = "gcTempTranID"
        Me.gcTempTranID.FieldName = "TempTranID"
        Me.gcTempTranID.MinWidth = 40
        Me.gcTempTranID.Name = "gcTempTranID"
        Me.gcTempTranID.Width = 150
        '
        'gcVeto
        '
        Me.gcVeto.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcVeto.AppearanceHeader.Options.UseFont = True
        Me.gcVeto.AppearanceHeader.Options.UseTextOptions = True
        Me.gcVeto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcVeto.Caption = "gcVeto"
        Me.gcVeto.FieldName = "Veto"
        Me.gcVeto.MinWidth = 40
        Me.gcVeto.Name = "gcVeto"
        Me.gcVeto.Visible = True
        Me.gcVeto.VisibleIndex = 24
        Me.gcVeto.Width = 150
        '
        'gcFundFullAmount
        '
        Me.gcFundFullAmount.Caption = "gcFundFullAmount"
        Me.gcFundFullAmount.FieldName = "fundamount"
        Me.gcFundFullAmount.MinWidth = 40
        Me.gcFundFullAmount.Name = "gcFundFullAmount"
        Me.gcFundFullAmount.Width = 150
        '
        'gcCycle
        '
        Me.gcCycle.Caption = "gcCycle"
        Me.gcCycle.FieldName = "cycle"
        Me.gcCycle.MinWidth = 40
        Me.gcCycle.Name = "gcCycle"
        Me.gcCycle.Width = 150
        '
        'gcMsg
        '
        Me.gcMsg.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMsg.AppearanceHeader.Options.UseFont = True
        Me.gcMsg.Caption = "ErrMsg"
        Me.gcMsg.FieldName = "msg"
        Me.gcMsg.MinWidth = 40
        Me.gcMsg.Name = "gcMsg"
        Me.gcMsg.OptionsColumn.AllowEdit = False
        Me.gcMsg.Visible = True
        Me.gcMsg.VisibleIndex = 25
        Me.gcMsg.Width = 150
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcPlacementBatchUpload)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(2234, 375)
        Me.PanelControl1.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gcCshTrn)
        Me.Panel1.Controls.Add(Me.gcMMUpliftTrn)
        Me.Panel1.Controls.Add(Me.gcPlacement)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 375)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2234, 663)
        Me.Panel1.TabIndex = 6
        '
        'gcCshTrn
        '
        Me.gcCshTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCshTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcCshTrn.Location = New System.Drawing.Point(0, 0)
        Me.gcCshTrn.MainView = Me.gcCshTrnView
        Me.gcCshTrn.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcCshTrn.Name = "gcCshTrn"
        Me.gcCshTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.RepositoryItemCheckEdit3})
        Me.gcCshTrn.Size = New System.Drawing.Size(2234, 663)
        Me.gcCshTrn.TabIndex = 54
        Me.gcCshTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcCshTrnView, Me.GridView1})
        '
        'gcCshTrnView
        '
        Me.gcCshTrnView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcCshTrnView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcCshTrnView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcCshTrnView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelectRev, Me.gcqEventTrxID, Me.gcCPCode, Me.gcIntRate, Me.gcFundCode, Me.gcStockCode, Me.gcTradeDate, Me.gcRevMaturityDate, Me.gcRevAmount})
        Me.gcCshTrnView.DetailHeight = 673
        Me.gcCshTrnView.GridControl = Me.gcCshTrn
        Me.gcCshTrnView.IndicatorWidth = 60
        Me.gcCshTrnView.Name = "gcCshTrnView"
        Me.gcCshTrnView.OptionsCustomization.AllowGroup = False
        Me.gcCshTrnView.OptionsEditForm.PopupEditFormWidth = 1600
        Me.gcCshTrnView.OptionsPrint.ExpandAllDetails = True
        Me.gcCshTrnView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.gcCshTrnView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcCshTrnView.OptionsView.ShowGroupPanel = False
        Me.gcCshTrnView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gcSelectRev
        '
        Me.gcSelectRev.Caption = "Select"
        Me.gcSelectRev.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.gcSelectRev.FieldName = "Select"
        Me.gcSelectRev.MinWidth = 40
        Me.gcSelectRev.Name = "gcSelectRev"
        Me.gcSelectRev.Visible = True
        Me.gcSelectRev.VisibleIndex = 0
        Me.gcSelectRev.Width = 150
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'gcqEventTrxID
        '
        Me.gcqEventTrxID.Caption = "Event Trx ID"
        Me.gcqEventTrxID.FieldName = "qEventTrxID"
        Me.gcqEventTrxID.MinWidth = 40
        Me.gcqEventTrxID.Name = "gcqEventTrxID"
        Me.gcqEventTrxID.OptionsColumn.AllowEdit = False
        Me.gcqEventTrxID.Visible = True
        Me.gcqEventTrxID.VisibleIndex = 8
        Me.gcqEventTrxID.Width = 296
        '
        'gcCPCode
        '
        Me.gcCPCode.Caption = "Financial Institute"
        Me.gcCPCode.FieldName = "qCPCode"
        Me.gcCPCode.MinWidth = 40
        Me.gcCPCode.Name = "gcCPCode"
        Me.gcCPCode.OptionsColumn.AllowEdit = False
        Me.gcCPCode.Visible = True
        Me.gcCPCode.VisibleIndex = 4
        Me.gcCPCode.Width = 316
        '
        'gcIntRate
        '
        Me.gcIntRate.Caption = "Rate (%)"
        Me.gcIntRate.DisplayFormat.FormatString = "p8"
        Me.gcIntRate.FieldName = "TranYTM"
        Me.gcIntRate.MinWidth = 40
        Me.gcIntRate.Name = "gcIntRate"
        Me.gcIntRate.OptionsColumn.AllowEdit = False
        Me.gcIntRate.Visible = True
        Me.gcIntRate.VisibleIndex = 7
        Me.gcIntRate.Width = 262
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "Port. Fund Code"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 40
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Tag = ""
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 1
        Me.gcFundCode.Width = 298
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "Security Code"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.MinWidth = 40
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 2
        Me.gcStockCode.Width = 326
        '
        'gcTradeDate
        '
        Me.gcTradeDate.Caption = "Trade Date"
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.MinWidth = 40
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.OptionsColumn.AllowEdit = False
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 5
        Me.gcTradeDate.Width = 272
        '
        'gcRevMaturityDate
        '
        Me.gcRevMaturityDate.Caption = "Maturity Date"
        Me.gcRevMaturityDate.FieldName = "MaturityDate"
        Me.gcRevMaturityDate.MinWidth = 40
        Me.gcRevMaturityDate.Name = "gcRevMaturityDate"
        Me.gcRevMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcRevMaturityDate.Visible = True
        Me.gcRevMaturityDate.VisibleIndex = 6
        Me.gcRevMaturityDate.Width = 264
        '
        'gcRevAmount
        '
        Me.gcRevAmount.Caption = "Amount"
        Me.gcRevAmount.DisplayFormat.FormatString = "#,#00.00"
        Me.gcRevAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcRevAmount.FieldName = "UnitFaceValue"
        Me.gcRevAmount.MinWidth = 40
        Me.gcRevAmount.Name = "gcRevAmount"
        Me.gcRevAmount.OptionsColumn.AllowEdit = False
        Me.gcRevAmount.OptionsColumn.ReadOnly = True
        Me.gcRevAmount.Visible = True
        Me.gcRevAmount.VisibleIndex = 3
        Me.gcRevAmount.Width = 402
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(460, 154)
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10})
        Me.GridView1.DetailHeight = 673
        Me.GridView1.GridControl = Me.gcCshTrn
        Me.GridView1.IndicatorWidth = 60
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1600
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Fund Code"
        Me.GridColumn3.FieldName = "qFundCode"
        Me.GridColumn3.MinWidth = 40
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 230
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Holding"
        Me.GridColumn4.FieldName = "Holding"
        Me.GridColumn4.MinWidth = 40
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 150
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn5.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn5.Caption = "Unit Face Value"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "AllocateUnit"
        Me.GridColumn5.MinWidth = 40
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 162
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Proceed"
        Me.GridColumn6.FieldName = "Proceed"
        Me.GridColumn6.MinWidth = 40
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 144
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Market Value"
        Me.GridColumn7.FieldName = "MarketValue"
        Me.GridColumn7.MinWidth = 40
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 112
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Accrued Interest"
        Me.GridColumn8.FieldName = "AccruedInt"
        Me.GridColumn8.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn8.MinWidth = 40
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 176
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn9.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn9.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn9.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn9.Caption = "Adjustment"
        Me.GridColumn9.FieldName = "Adjustment"
        Me.GridColumn9.MinWidth = 40
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 6
        Me.GridColumn9.Width = 120
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "NAV"
        Me.GridColumn10.FieldName = "NAV"
        Me.GridColumn10.MinWidth = 40
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 7
        Me.GridColumn10.Width = 140
        '
        'gcMMUpliftTrn
        '
        Me.gcMMUpliftTrn.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gcMMUpliftTrn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gcMMUpliftTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcMMUpliftTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcMMUpliftTrn.Location = New System.Drawing.Point(0, 0)
        Me.gcMMUpliftTrn.MainView = Me.gvMMUpliftTrn
        Me.gcMMUpliftTrn.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.gcMMUpliftTrn.Name = "gcMMUpliftTrn"
        Me.gcMMUpliftTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.gcMMUpliftTrn.Size = New System.Drawing.Size(2234, 663)
        Me.gcMMUpliftTrn.TabIndex = 51
        Me.gcMMUpliftTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMMUpliftTrn})
        '
        'gvMMUpliftTrn
        '
        Me.gvMMUpliftTrn.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.gvMMUpliftTrn.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvMMUpliftTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelect, Me.gcStatus, Me.gcqMasterID, Me.gcqFundCode, Me.gcqStockCode, Me.gcAccruedInterest, Me.gcPurchaseYTM, Me.gcPurchaseDate, Me.gcMaturityOri, Me.gcUnitFaceValue, Me.gcCostFC, Me.gcCostSC, Me.gcqCPCode, Me.gcqBankAccNo, Me.gcParcelID})
        Me.gvMMUpliftTrn.DetailHeight = 673
        Me.gvMMUpliftTrn.GridControl = Me.gcMMUpliftTrn
        Me.gvMMUpliftTrn.IndicatorWidth = 60
        Me.gvMMUpliftTrn.Name = "gvMMUpliftTrn"
        Me.gvMMUpliftTrn.OptionsCustomization.AllowGroup = False
        Me.gvMMUpliftTrn.OptionsEditForm.PopupEditFormWidth = 1600
        Me.gvMMUpliftTrn.OptionsPrint.ExpandAllDetails = True
        Me.gvMMUpliftTrn.OptionsPrint.PrintGroupFooter = False
        Me.gvMMUpliftTrn.OptionsSelection.InvertSelection = True
        Me.gvMMUpliftTrn.OptionsView.ColumnAutoWidth = False
        Me.gvMMUpliftTrn.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.gvMMUpliftTrn.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvMMUpliftTrn.OptionsView.ShowGroupPanel = False
        '
        'gcSelect
        '
        Me.gcSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcSelect.AppearanceHeader.Options.UseFont = True
        Me.gcSelect.Caption = "gcSelect"
        Me.gcSelect.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.gcSelect.FieldName = "Select"
        Me.gcSelect.MinWidth = 40
        Me.gcSelect.Name = "gcSelect"
        Me.gcSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Selection", "")})
        Me.gcSelect.Visible = True
        Me.gcSelect.VisibleIndex = 0
        Me.gcSelect.Width = 82
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'gcStatus
        '
        Me.gcStatus.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcStatus.AppearanceHeader.Options.UseFont = True
        Me.gcStatus.Caption = "gcStatus"
        Me.gcStatus.FieldName = "Status"
        Me.gcStatus.MinWidth = 40
        Me.gcStatus.Name = "gcStatus"
        Me.gcStatus.OptionsColumn.AllowEdit = False
        Me.gcStatus.Visible = True
        Me.gcStatus.VisibleIndex = 1
        Me.gcStatus.Width = 150
        '
        'gcqMasterID
        '
        Me.gcqMasterID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqMasterID.AppearanceHeader.Options.UseFont = True
        Me.gcqMasterID.Caption = "gcqMasterID"
        Me.gcqMasterID.FieldName = "qMasterID"
        Me.gcqMasterID.MinWidth = 40
        Me.gcqMasterID.Name = "gcqMasterID"
        Me.gcqMasterID.OptionsColumn.AllowEdit = False
        Me.gcqMasterID.Visible = True
        Me.gcqMasterID.VisibleIndex = 2
        Me.gcqMasterID.Width = 160
        '
        'gcqFundCode
        '
        Me.gcqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gcqFundCode.Caption = "gcqFundCode"
        Me.gcqFundCode.FieldName = "qFundCode"
        Me.gcqFundCode.MinWidth = 40
        Me.gcqFundCode.Name = "gcqFundCode"
        Me.gcqFundCode.OptionsColumn.AllowEdit = False
        Me.gcqFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SCNetProceed2", "Total = {0:C2}", "1")})
        Me.gcqFundCode.Visible = True
        Me.gcqFundCode.VisibleIndex = 3
        Me.gcqFundCode.Width = 160
        '
        'gcqStockCode
        '
        Me.gcqStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqStockCode.AppearanceHeader.Options.UseFont = True
        Me.gcqStockCode.Caption = "gcqStockCode"
        Me.gcqStockCode.FieldName = "qStockCode"
        Me.gcqStockCode.MinWidth = 40
        Me.gcqStockCode.Name = "gcqStockCode"
        Me.gcqStockCode.OptionsColumn.AllowEdit = False
        Me.gcqStockCode.ToolTip = "Key in the value to adjustment the settlement amount"
        Me.gcqStockCode.Visible = True
        Me.gcqStockCode.VisibleIndex = 4
        Me.gcqStockCode.Width = 182
        '
        'gcAccruedInterest
        '
        Me.gcAccruedInterest.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcAccruedInterest.AppearanceHeader.Options.UseFont = True
        Me.gcAccruedInterest.Caption = "gcAccruedInterest"
        Me.gcAccruedInterest.DisplayFormat.FormatString = "{0:n}"
        Me.gcAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAccruedInterest.FieldName = "AccruedInterest"
        Me.gcAccruedInterest.MinWidth = 40
        Me.gcAccruedInterest.Name = "gcAccruedInterest"
        Me.gcAccruedInterest.OptionsColumn.AllowEdit = False
        Me.gcAccruedInterest.Visible = True
        Me.gcAccruedInterest.VisibleIndex = 5
        Me.gcAccruedInterest.Width = 180
        '
        'gcPurchaseYTM
        '
        Me.gcPurchaseYTM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcPurchaseYTM.AppearanceHeader.Options.UseFont = True
        Me.gcPurchaseYTM.Caption = "gcPurchaseYTM"
        Me.gcPurchaseYTM.DisplayFormat.FormatString = "P10"
        Me.gcPurchaseYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcPurchaseYTM.FieldName = "PurchaseYTM"
        Me.gcPurchaseYTM.MinWidth = 40
        Me.gcPurchaseYTM.Name = "gcPurchaseYTM"
        Me.gcPurchaseYTM.OptionsColumn.AllowEdit = False
        Me.gcPurchaseYTM.Visible = True
        Me.gcPurchaseYTM.VisibleIndex = 6
        Me.gcPurchaseYTM.Width = 182
        '
        'gcPurchaseDate
        '
        Me.gcPurchaseDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcPurchaseDate.AppearanceHeader.Options.UseFont = True
        Me.gcPurchaseDate.Caption = "gcPurchaseDate"
        Me.gcPurchaseDate.DisplayFormat.FormatString = "d"
        Me.gcPurchaseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcPurchaseDate.FieldName = "PurchaseDate"
        Me.gcPurchaseDate.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcPurchaseDate.MinWidth = 40
        Me.gcPurchaseDate.Name = "gcPurchaseDate"
        Me.gcPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gcPurchaseDate.Visible = True
        Me.gcPurchaseDate.VisibleIndex = 7
        Me.gcPurchaseDate.Width = 164
        '
        'gcMaturityOri
        '
        Me.gcMaturityOri.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcMaturityOri.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityOri.Caption = "gcMaturityDate"
        Me.gcMaturityOri.DisplayFormat.FormatString = "d"
        Me.gcMaturityOri.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcMaturityOri.FieldName = "MaturityDate"
        Me.gcMaturityOri.MinWidth = 40
        Me.gcMaturityOri.Name = "gcMaturityOri"
        Me.gcMaturityOri.OptionsColumn.AllowEdit = False
        Me.gcMaturityOri.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.gcMaturityOri.Visible = True
        Me.gcMaturityOri.VisibleIndex = 8
        Me.gcMaturityOri.Width = 188
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseFont = True
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.MinWidth = 40
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 9
        Me.gcUnitFaceValue.Width = 172
        '
        'gcCostFC
        '
        Me.gcCostFC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcCostFC.AppearanceHeader.Options.UseFont = True
        Me.gcCostFC.Caption = "gcCostFC"
        Me.gcCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.gcCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCostFC.FieldName = "CostFC"
        Me.gcCostFC.MinWidth = 40
        Me.gcCostFC.Name = "gcCostFC"
        Me.gcCostFC.OptionsColumn.AllowEdit = False
        Me.gcCostFC.Visible = True
        Me.gcCostFC.VisibleIndex = 10
        Me.gcCostFC.Width = 150
        '
        'gcCostSC
        '
        Me.gcCostSC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcCostSC.AppearanceHeader.Options.UseFont = True
        Me.gcCostSC.Caption = "gcCostSC"
        Me.gcCostSC.DisplayFormat.FormatString = "{0:n}"
        Me.gcCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCostSC.FieldName = "CostSC"
        Me.gcCostSC.MinWidth = 40
        Me.gcCostSC.Name = "gcCostSC"
        Me.gcCostSC.OptionsColumn.AllowEdit = False
        Me.gcCostSC.Visible = True
        Me.gcCostSC.VisibleIndex = 11
        Me.gcCostSC.Width = 170
        '
        'gcqCPCode
        '
        Me.gcqCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqCPCode.AppearanceHeader.Options.UseFont = True
        Me.gcqCPCode.Caption = "gcqCPCode"
        Me.gcqCPCode.FieldName = "qCPCode"
        Me.gcqCPCode.MinWidth = 40
        Me.gcqCPCode.Name = "gcqCPCode"
        Me.gcqCPCode.OptionsColumn.AllowEdit = False
        Me.gcqCPCode.Visible = True
        Me.gcqCPCode.VisibleIndex = 12
        Me.gcqCPCode.Width = 210
        '
        'gcqBankAccNo
        '
        Me.gcqBankAccNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqBankAccNo.AppearanceHeader.Options.UseFont = True
        Me.gcqBankAccNo.Caption = "gcqBankAccNo"
        Me.gcqBankAccNo.FieldName = "qBankAccNo"
        Me.gcqBankAccNo.MinWidth = 40
        Me.gcqBankAccNo.Name = "gcqBankAccNo"
        Me.gcqBankAccNo.OptionsColumn.AllowEdit = False
        Me.gcqBankAccNo.Visible = True
        Me.gcqBankAccNo.VisibleIndex = 13
        Me.gcqBankAccNo.Width = 194
        '
        'gcParcelID
        '
        Me.gcParcelID.Caption = "gcParcelID"
        Me.gcParcelID.FieldName = "ParcelID"
        Me.gcParcelID.MinWidth = 40
        Me.gcParcelID.Name = "gcParcelID"
        Me.gcParcelID.Width = 150
        '
        'UCRPPlacementBatchUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "UCRPPlacementBatchUpload"
        Me.Size = New System.Drawing.Size(2234, 1038)
        CType(Me.gcPlacementBatchUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPlacementBatchUpload.ResumeLayout(False)
        Me.gcPlacementBatchUpload.PerformLayout()
        CType(Me.ceAutoSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCustodianCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcReversal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcReversal.ResumeLayout(False)
        CType(Me.gcReversalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReversalInfo.ResumeLayout(False)
        Me.gcReversalInfo.PerformLayout()
        CType(Me.ceRevBackDated.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teRevRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceRevSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcReversalFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReversalFilter.ResumeLayout(False)
        Me.gcReversalFilter.PerformLayout()
        CType(Me.deRevTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deRevTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRevFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.pcPreMature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcPreMature.ResumeLayout(False)
        CType(Me.gcPreMature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPreMature.ResumeLayout(False)
        Me.gcPreMature.PerformLayout()
        CType(Me.cmbFundGrpCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deUpliftDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deUpliftDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgInterest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOmnibus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOffice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPlacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMMUpliftTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMMUpliftTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
