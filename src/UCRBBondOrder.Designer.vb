Partial Class UCRBBondOrder
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRBBondOrder))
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
        Me.GroupControlOrderDetails = New DevExpress.XtraEditors.GroupControl()
        Me.TxtDealerName = New DevExpress.XtraEditors.TextEdit()
        Me.LblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPName = New DevExpress.XtraEditors.LabelControl()
        Me.MmEditRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.CalcBuyYield = New DevExpress.XtraEditors.CalcEdit()
        Me.LblFinalYield = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.LblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEditSearch = New DevExpress.XtraEditors.PictureEdit()
        Me.CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblCleanPrice = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDealDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDealDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBndStock = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.CmbBndTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnInstruction = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBreachLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBondSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.LinkPrintApproval = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelDealer = New DevExpress.XtraEditors.LabelControl()
        Me.txtBNDName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelBndName = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcBondPurchase = New DevExpress.XtraGrid.GridControl()
        Me.gcBondPurchaseView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccAllocatedUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcBuyUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYieldToClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calcBuyYieldtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccWSMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRepID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbRepID = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CalcSellUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.CalcEditUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryChkEditSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CalcSellYieldtoClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcBondSellView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSellMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellAlloUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellPricetoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellYieldtoClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSellWSMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSellRepID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewCancelBondOrder = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCancelSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCancelOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCancelFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCancelStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCancelAllocateUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCancelPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCancelMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GroupControlOrderDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlOrderDetails.SuspendLayout()
        CType(Me.TxtDealerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MmEditRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBuyYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEditSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBndStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBndTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtBNDName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcBondPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondPurchaseView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcBuyYieldtoClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbRepID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSellUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryChkEditSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSellYieldtoClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondSellView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCancelBondOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControlOrderDetails
        '
        Me.GroupControlOrderDetails.Controls.Add(Me.TxtDealerName)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblDealerName)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblCPName)
        Me.GroupControlOrderDetails.Controls.Add(Me.MmEditRemark)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblRemarks)
        Me.GroupControlOrderDetails.Controls.Add(Me.CalcBuyYield)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblFinalYield)
        Me.GroupControlOrderDetails.Controls.Add(Me.dtpValueDate)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblValueDate)
        Me.GroupControlOrderDetails.Controls.Add(Me.cmbCounterParty)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblCounterParty)
        Me.GroupControlOrderDetails.Controls.Add(Me.PictureEditSearch)
        Me.GroupControlOrderDetails.Controls.Add(Me.CalcPrice)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblCleanPrice)
        Me.GroupControlOrderDetails.Controls.Add(Me.dtpDealDate)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblDealDate)
        Me.GroupControlOrderDetails.Controls.Add(Me.cmbBndStock)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblStockCode)
        Me.GroupControlOrderDetails.Controls.Add(Me.picBuySell)
        Me.GroupControlOrderDetails.Controls.Add(Me.CmbBndTranMode)
        Me.GroupControlOrderDetails.Controls.Add(Me.LblTranType)
        Me.GroupControlOrderDetails.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControlOrderDetails.Location = New System.Drawing.Point(2, 2)
        Me.GroupControlOrderDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControlOrderDetails.Name = "GroupControlOrderDetails"
        Me.GroupControlOrderDetails.Size = New System.Drawing.Size(729, 331)
        Me.GroupControlOrderDetails.TabIndex = 0
        Me.GroupControlOrderDetails.Text = "GroupControlOrderDetails"
        '
        'TxtDealerName
        '
        Me.TxtDealerName.Location = New System.Drawing.Point(224, 298)
        Me.TxtDealerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDealerName.Name = "TxtDealerName"
        Me.TxtDealerName.Size = New System.Drawing.Size(296, 22)
        Me.TxtDealerName.TabIndex = 10
        '
        'LblDealerName
        '
        Me.LblDealerName.Location = New System.Drawing.Point(126, 306)
        Me.LblDealerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDealerName.Name = "LblDealerName"
        Me.LblDealerName.Size = New System.Drawing.Size(86, 16)
        Me.LblDealerName.TabIndex = 108
        Me.LblDealerName.Text = "LblDealerName"
        '
        'LblCPName
        '
        Me.LblCPName.Location = New System.Drawing.Point(391, 196)
        Me.LblCPName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCPName.Name = "LblCPName"
        Me.LblCPName.Size = New System.Drawing.Size(0, 16)
        Me.LblCPName.TabIndex = 106
        '
        'MmEditRemark
        '
        Me.MmEditRemark.Location = New System.Drawing.Point(224, 223)
        Me.MmEditRemark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MmEditRemark.Name = "MmEditRemark"
        Me.MmEditRemark.Size = New System.Drawing.Size(455, 69)
        Me.MmEditRemark.TabIndex = 9
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(119, 233)
        Me.LblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(66, 16)
        Me.LblRemarks.TabIndex = 99
        Me.LblRemarks.Text = "LblRemarks"
        '
        'CalcBuyYield
        '
        Me.CalcBuyYield.EnterMoveNextControl = True
        Me.CalcBuyYield.Location = New System.Drawing.Point(224, 160)
        Me.CalcBuyYield.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcBuyYield.Name = "CalcBuyYield"
        Me.CalcBuyYield.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcBuyYield.Properties.DisplayFormat.FormatString = "{0:#.########%}"
        Me.CalcBuyYield.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcBuyYield.Properties.Mask.EditMask = "p6"
        Me.CalcBuyYield.Properties.MaxLength = 10
        Me.CalcBuyYield.Properties.NullText = "0"
        Me.CalcBuyYield.Properties.Precision = 8
        Me.CalcBuyYield.Size = New System.Drawing.Size(147, 22)
        Me.CalcBuyYield.TabIndex = 7
        '
        'LblFinalYield
        '
        Me.LblFinalYield.Location = New System.Drawing.Point(119, 169)
        Me.LblFinalYield.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFinalYield.Name = "LblFinalYield"
        Me.LblFinalYield.Size = New System.Drawing.Size(70, 16)
        Me.LblFinalYield.TabIndex = 97
        Me.LblFinalYield.Text = "LblFinalYield"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.EnterMoveNextControl = True
        Me.dtpValueDate.Location = New System.Drawing.Point(489, 96)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(147, 22)
        Me.dtpValueDate.TabIndex = 5
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(391, 105)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(74, 16)
        Me.LblValueDate.TabIndex = 95
        Me.LblValueDate.Text = "LblValueDate"
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(224, 192)
        Me.cmbCounterParty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(147, 22)
        Me.cmbCounterParty.TabIndex = 8
        '
        'LblCounterParty
        '
        Me.LblCounterParty.Location = New System.Drawing.Point(119, 201)
        Me.LblCounterParty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCounterParty.Name = "LblCounterParty"
        Me.LblCounterParty.Size = New System.Drawing.Size(90, 16)
        Me.LblCounterParty.TabIndex = 93
        Me.LblCounterParty.Text = "LblCounterParty"
        '
        'PictureEditSearch
        '
        Me.PictureEditSearch.EditValue = resources.GetObject("PictureEditSearch.EditValue")
        Me.PictureEditSearch.Location = New System.Drawing.Point(378, 59)
        Me.PictureEditSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEditSearch.Name = "PictureEditSearch"
        Me.PictureEditSearch.Size = New System.Drawing.Size(29, 30)
        Me.PictureEditSearch.TabIndex = 3
        '
        'CalcPrice
        '
        Me.CalcPrice.EnterMoveNextControl = True
        Me.CalcPrice.Location = New System.Drawing.Point(224, 128)
        Me.CalcPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcPrice.Name = "CalcPrice"
        Me.CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPrice.Properties.Mask.EditMask = "f8"
        Me.CalcPrice.Properties.MaxLength = 20
        Me.CalcPrice.Properties.Precision = 8
        Me.CalcPrice.Size = New System.Drawing.Size(147, 22)
        Me.CalcPrice.TabIndex = 6
        '
        'LblCleanPrice
        '
        Me.LblCleanPrice.Location = New System.Drawing.Point(119, 137)
        Me.LblCleanPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCleanPrice.Name = "LblCleanPrice"
        Me.LblCleanPrice.Size = New System.Drawing.Size(76, 16)
        Me.LblCleanPrice.TabIndex = 86
        Me.LblCleanPrice.Text = "LblCleanPrice"
        '
        'dtpDealDate
        '
        Me.dtpDealDate.EditValue = Nothing
        Me.dtpDealDate.EnterMoveNextControl = True
        Me.dtpDealDate.Location = New System.Drawing.Point(224, 96)
        Me.dtpDealDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpDealDate.Name = "dtpDealDate"
        Me.dtpDealDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDealDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDealDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDealDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDealDate.Size = New System.Drawing.Size(147, 22)
        Me.dtpDealDate.TabIndex = 4
        '
        'LblDealDate
        '
        Me.LblDealDate.Location = New System.Drawing.Point(119, 105)
        Me.LblDealDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDealDate.Name = "LblDealDate"
        Me.LblDealDate.Size = New System.Drawing.Size(67, 16)
        Me.LblDealDate.TabIndex = 82
        Me.LblDealDate.Text = "LblDealDate"
        '
        'cmbBndStock
        '
        Me.cmbBndStock.Location = New System.Drawing.Point(224, 64)
        Me.cmbBndStock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbBndStock.Name = "cmbBndStock"
        Me.cmbBndStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBndStock.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBndStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBndStock.Properties.DropDownRows = 8
        Me.cmbBndStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBndStock.Properties.HotTrackItems = False
        Me.cmbBndStock.Properties.NullText = ""
        Me.cmbBndStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBndStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBndStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBndStock.Size = New System.Drawing.Size(147, 22)
        Me.cmbBndStock.TabIndex = 2
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(119, 73)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 79
        Me.LblStockCode.Text = "LblStockCode"
        '
        'picBuySell
        '
        Me.picBuySell.Image = My.Resources.Resources.Fendaren_Char_Buy
        Me.picBuySell.Location = New System.Drawing.Point(6, 30)
        Me.picBuySell.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(87, 92)
        Me.picBuySell.TabIndex = 78
        Me.picBuySell.TabStop = False
        '
        'CmbBndTranMode
        '
        Me.CmbBndTranMode.EditValue = "Buy"
        Me.CmbBndTranMode.Location = New System.Drawing.Point(224, 32)
        Me.CmbBndTranMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBndTranMode.Name = "CmbBndTranMode"
        Me.CmbBndTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbBndTranMode.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbBndTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndTranMode.Properties.Appearance.Options.UseForeColor = True
        Me.CmbBndTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndTranMode.Properties.Items.AddRange(New Object() {"Buy", "Sell"})
        Me.CmbBndTranMode.Size = New System.Drawing.Size(90, 22)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buy OR Sell"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbBndTranMode.SuperTip = SuperToolTip1
        Me.CmbBndTranMode.TabIndex = 1
        '
        'LblTranType
        '
        Me.LblTranType.Location = New System.Drawing.Point(119, 41)
        Me.LblTranType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(71, 16)
        Me.LblTranType.TabIndex = 46
        Me.LblTranType.Text = "LblTranType"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnInstruction)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Controls.Add(Me.btnBreachLimit)
        Me.PanelControl2.Controls.Add(Me.btnBondSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 335)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1163, 81)
        Me.PanelControl2.TabIndex = 55
        '
        'btnInstruction
        '
        Me.btnInstruction.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInstruction.ImageOptions.Image = My.Resources.Resources.List
        Me.btnInstruction.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnInstruction.Location = New System.Drawing.Point(210, 2)
        Me.btnInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInstruction.Name = "btnInstruction"
        Me.btnInstruction.Size = New System.Drawing.Size(104, 77)
        ToolTipTitleItem2.Text = "Printing"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to print the transactions"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnInstruction.SuperTip = SuperToolTip2
        Me.btnInstruction.TabIndex = 17
        Me.btnInstruction.TabStop = False
        Me.btnInstruction.Text = "btnInstruction"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(106, 2)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(104, 77)
        ToolTipTitleItem3.Text = "Printing"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to print the transactions"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnPrint.SuperTip = SuperToolTip3
        Me.btnPrint.TabIndex = 16
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "btnPrint"
        '
        'btnBreachLimit
        '
        Me.btnBreachLimit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBreachLimit.ImageOptions.Image = My.Resources.Resources.Alert
        Me.btnBreachLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBreachLimit.Location = New System.Drawing.Point(2, 2)
        Me.btnBreachLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBreachLimit.Name = "btnBreachLimit"
        Me.btnBreachLimit.Size = New System.Drawing.Size(104, 77)
        ToolTipTitleItem4.Text = "Breaches Transactions"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To View The Breaches transactions detail to confirm or cancel the transacti" &
    "ons"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnBreachLimit.SuperTip = SuperToolTip4
        Me.btnBreachLimit.TabIndex = 15
        Me.btnBreachLimit.TabStop = False
        Me.btnBreachLimit.Text = "btnBreachLimit"
        '
        'btnBondSave
        '
        Me.btnBondSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBondSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBondSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnBondSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBondSave.Location = New System.Drawing.Point(1057, 2)
        Me.btnBondSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBondSave.Name = "btnBondSave"
        Me.btnBondSave.Size = New System.Drawing.Size(104, 77)
        ToolTipTitleItem5.Text = "Save Transactions"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to save the transactions shown in the grid."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnBondSave.SuperTip = SuperToolTip5
        Me.btnBondSave.TabIndex = 18
        Me.btnBondSave.Text = "btnBondSave"
        Me.btnBondSave.ToolTip = "Click to show the Unsettle transactions"
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.LinkPrintApproval})
        '
        'LinkPrintApproval
        '
        Me.LinkPrintApproval.PrintingSystemBase = Me.PrintingSystem1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelName)
        Me.GroupControl1.Controls.Add(Me.LabelDealer)
        Me.GroupControl1.Controls.Add(Me.txtBNDName)
        Me.GroupControl1.Controls.Add(Me.LabelBndName)
        Me.GroupControl1.Controls.Add(Me.txtCurrency)
        Me.GroupControl1.Controls.Add(Me.LblCurrency)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(731, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(429, 331)
        Me.GroupControl1.TabIndex = 103
        Me.GroupControl1.Text = "Other Details"
        '
        'LabelName
        '
        Me.LabelName.Location = New System.Drawing.Point(133, 47)
        Me.LabelName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(63, 16)
        Me.LabelName.TabIndex = 36
        Me.LabelName.Text = "LabelName"
        '
        'LabelDealer
        '
        Me.LabelDealer.Location = New System.Drawing.Point(20, 47)
        Me.LabelDealer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelDealer.Name = "LabelDealer"
        Me.LabelDealer.Size = New System.Drawing.Size(67, 16)
        Me.LabelDealer.TabIndex = 35
        Me.LabelDealer.Text = "LabelDealer"
        '
        'txtBNDName
        '
        Me.txtBNDName.Location = New System.Drawing.Point(133, 118)
        Me.txtBNDName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBNDName.Name = "txtBNDName"
        Me.txtBNDName.Properties.AllowFocused = False
        Me.txtBNDName.Properties.ReadOnly = True
        Me.txtBNDName.Size = New System.Drawing.Size(285, 22)
        Me.txtBNDName.TabIndex = 34
        '
        'LabelBndName
        '
        Me.LabelBndName.Location = New System.Drawing.Point(20, 127)
        Me.LabelBndName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelBndName.Name = "LabelBndName"
        Me.LabelBndName.Size = New System.Drawing.Size(84, 16)
        Me.LabelBndName.TabIndex = 33
        Me.LabelBndName.Text = "LabelBndName"
        '
        'txtCurrency
        '
        Me.txtCurrency.Location = New System.Drawing.Point(133, 86)
        Me.txtCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Properties.AllowFocused = False
        Me.txtCurrency.Properties.ReadOnly = True
        Me.txtCurrency.Size = New System.Drawing.Size(124, 22)
        Me.txtCurrency.TabIndex = 32
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(20, 95)
        Me.LblCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(67, 16)
        Me.LblCurrency.TabIndex = 31
        Me.LblCurrency.Text = "LblCurrency"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.GroupControlOrderDetails)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1163, 335)
        Me.PanelControl1.TabIndex = 104
        '
        'gcBondPurchase
        '
        Me.gcBondPurchase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBondPurchase.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcBondPurchase.Location = New System.Drawing.Point(0, 416)
        Me.gcBondPurchase.MainView = Me.gcBondPurchaseView
        Me.gcBondPurchase.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcBondPurchase.Name = "gcBondPurchase"
        Me.gcBondPurchase.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.RepositoryItemCalcEdit2, Me.RepositoryItemCalcEdit3, Me.RepositoryItemCalcEdit4, Me.CalcBuyUnit, Me.CalcSellUnit, Me.CalcEditUnit, Me.RepositoryChkEditSelect, Me.gccCmbRepID, Me.calcBuyYieldtoClient, Me.CalcSellYieldtoClient})
        Me.gcBondPurchase.Size = New System.Drawing.Size(1163, 165)
        Me.gcBondPurchase.TabIndex = 11
        Me.gcBondPurchase.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcBondPurchaseView, Me.gcBondSellView, Me.GridViewCancelBondOrder})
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
        Me.gcBondPurchaseView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccAllocatedUnit, Me.gccMarketValue, Me.gccPricetoClient, Me.gccYieldToClient, Me.gccWSMarketValue, Me.gccVeto, Me.gccLimit, Me.gccRepID, Me.gccLimitChk})
        Me.gcBondPurchaseView.DetailHeight = 431
        Me.gcBondPurchaseView.GridControl = Me.gcBondPurchase
        Me.gcBondPurchaseView.IndicatorWidth = 35
        Me.gcBondPurchaseView.Name = "gcBondPurchaseView"
        Me.gcBondPurchaseView.NewItemRowText = "Press insert button to insert new row"
        Me.gcBondPurchaseView.OptionsCustomization.AllowGroup = False
        Me.gcBondPurchaseView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondPurchaseView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcBondPurchaseView.OptionsView.ColumnAutoWidth = False
        Me.gcBondPurchaseView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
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
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.ToolTip = "Choose a Fund Code from the drop down list"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 113
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.gccCmbFundCode.Appearance.Options.UseForeColor = True
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbFundCode.DisplayMember = "FundName"
        Me.gccCmbFundCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(268, 98)
        Me.gccCmbFundCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.gccCmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.gccCmbFundCode.ValueMember = "qFundCode"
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
        Me.gccAllocatedUnit.MinWidth = 23
        Me.gccAllocatedUnit.Name = "gccAllocatedUnit"
        Me.gccAllocatedUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n} ", "1")})
        Me.gccAllocatedUnit.ToolTip = "Key in the Unit for this transaction"
        Me.gccAllocatedUnit.Visible = True
        Me.gccAllocatedUnit.VisibleIndex = 1
        Me.gccAllocatedUnit.Width = 86
        '
        'CalcBuyUnit
        '
        Me.CalcBuyUnit.AutoHeight = False
        Me.CalcBuyUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcBuyUnit.Name = "CalcBuyUnit"
        '
        'gccMarketValue
        '
        Me.gccMarketValue.Caption = "gccMarketValue"
        Me.gccMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValue.FieldName = "MarketValue"
        Me.gccMarketValue.MinWidth = 23
        Me.gccMarketValue.Name = "gccMarketValue"
        Me.gccMarketValue.OptionsColumn.AllowEdit = False
        Me.gccMarketValue.OptionsColumn.ReadOnly = True
        Me.gccMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        Me.gccMarketValue.Visible = True
        Me.gccMarketValue.VisibleIndex = 4
        Me.gccMarketValue.Width = 100
        '
        'gccPricetoClient
        '
        Me.gccPricetoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPricetoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccPricetoClient.AppearanceCell.Options.UseBackColor = True
        Me.gccPricetoClient.AppearanceCell.Options.UseForeColor = True
        Me.gccPricetoClient.Caption = "gccPricetoClient"
        Me.gccPricetoClient.DisplayFormat.FormatString = "{0:n}"
        Me.gccPricetoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPricetoClient.FieldName = "PricetoClient"
        Me.gccPricetoClient.MinWidth = 23
        Me.gccPricetoClient.Name = "gccPricetoClient"
        Me.gccPricetoClient.Visible = True
        Me.gccPricetoClient.VisibleIndex = 2
        Me.gccPricetoClient.Width = 87
        '
        'gccYieldToClient
        '
        Me.gccYieldToClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccYieldToClient.AppearanceCell.Options.UseForeColor = True
        Me.gccYieldToClient.Caption = "gccYieldToClient"
        Me.gccYieldToClient.ColumnEdit = Me.calcBuyYieldtoClient
        Me.gccYieldToClient.FieldName = "YieldtoClient"
        Me.gccYieldToClient.MinWidth = 23
        Me.gccYieldToClient.Name = "gccYieldToClient"
        Me.gccYieldToClient.Visible = True
        Me.gccYieldToClient.VisibleIndex = 3
        Me.gccYieldToClient.Width = 87
        '
        'calcBuyYieldtoClient
        '
        Me.calcBuyYieldtoClient.AutoHeight = False
        Me.calcBuyYieldtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcBuyYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        Me.calcBuyYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcBuyYieldtoClient.Mask.EditMask = "p6"
        Me.calcBuyYieldtoClient.Name = "calcBuyYieldtoClient"
        '
        'gccWSMarketValue
        '
        Me.gccWSMarketValue.Caption = "gccWSMarketValue"
        Me.gccWSMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccWSMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSMarketValue.FieldName = "WSCost"
        Me.gccWSMarketValue.MinWidth = 23
        Me.gccWSMarketValue.Name = "gccWSMarketValue"
        Me.gccWSMarketValue.OptionsColumn.AllowEdit = False
        Me.gccWSMarketValue.OptionsColumn.ReadOnly = True
        Me.gccWSMarketValue.Visible = True
        Me.gccWSMarketValue.VisibleIndex = 5
        Me.gccWSMarketValue.Width = 87
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.MinWidth = 23
        Me.gccVeto.Name = "gccVeto"
        Me.gccVeto.OptionsColumn.AllowEdit = False
        Me.gccVeto.Visible = True
        Me.gccVeto.VisibleIndex = 6
        Me.gccVeto.Width = 71
        '
        'gccLimit
        '
        Me.gccLimit.Caption = "gccLimit"
        Me.gccLimit.DisplayFormat.FormatString = "{0:n}"
        Me.gccLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLimit.FieldName = "MaxLimitAdj"
        Me.gccLimit.MinWidth = 23
        Me.gccLimit.Name = "gccLimit"
        Me.gccLimit.OptionsColumn.AllowEdit = False
        Me.gccLimit.Visible = True
        Me.gccLimit.VisibleIndex = 7
        Me.gccLimit.Width = 93
        '
        'gccRepID
        '
        Me.gccRepID.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccRepID.AppearanceCell.Options.UseForeColor = True
        Me.gccRepID.Caption = "gccRepID"
        Me.gccRepID.ColumnEdit = Me.gccCmbRepID
        Me.gccRepID.FieldName = "qRepID"
        Me.gccRepID.MinWidth = 23
        Me.gccRepID.Name = "gccRepID"
        Me.gccRepID.Visible = True
        Me.gccRepID.VisibleIndex = 8
        Me.gccRepID.Width = 87
        '
        'gccCmbRepID
        '
        Me.gccCmbRepID.AutoHeight = False
        Me.gccCmbRepID.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbRepID.DisplayMember = "qRepID"
        Me.gccCmbRepID.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.gccCmbRepID.Name = "gccCmbRepID"
        Me.gccCmbRepID.NullText = ""
        Me.gccCmbRepID.Tag = ""
        '
        'gccLimitChk
        '
        Me.gccLimitChk.Caption = "Uploaded Flag"
        Me.gccLimitChk.FieldName = "UpFlag"
        Me.gccLimitChk.MinWidth = 23
        Me.gccLimitChk.Name = "gccLimitChk"
        Me.gccLimitChk.OptionsColumn.AllowEdit = False
        Me.gccLimitChk.Width = 87
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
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
        'CalcSellUnit
        '
        Me.CalcSellUnit.AutoHeight = False
        Me.CalcSellUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSellUnit.Name = "CalcSellUnit"
        '
        'CalcEditUnit
        '
        Me.CalcEditUnit.AutoHeight = False
        Me.CalcEditUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnit.Name = "CalcEditUnit"
        '
        'RepositoryChkEditSelect
        '
        Me.RepositoryChkEditSelect.AutoHeight = False
        Me.RepositoryChkEditSelect.Caption = "Check"
        Me.RepositoryChkEditSelect.Name = "RepositoryChkEditSelect"
        '
        'CalcSellYieldtoClient
        '
        Me.CalcSellYieldtoClient.AutoHeight = False
        Me.CalcSellYieldtoClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSellYieldtoClient.DisplayFormat.FormatString = "{0:#.########%}"
        Me.CalcSellYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcSellYieldtoClient.Mask.EditMask = "p6"
        Me.CalcSellYieldtoClient.Name = "CalcSellYieldtoClient"
        '
        'gcBondSellView
        '
        Me.gcBondSellView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBondSellView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcBondSellView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gcBondSellView.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcBondSellView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gcBondSellView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcBondSellView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.Preview.Options.UseFont = True
        Me.gcBondSellView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gcBondSellView.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcBondSellView.AppearancePrint.Row.Options.UseBackColor = True
        Me.gcBondSellView.AppearancePrint.Row.Options.UseFont = True
        Me.gcBondSellView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcBondSellView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSellMasterID, Me.gcSellPurchaseDate, Me.gcSellFund, Me.gcSellUnit, Me.gcSellAlloUnit, Me.gccSellPricetoClient, Me.gcSellYieldtoClient, Me.gcSellMarketValue, Me.gcSellWSMarketValue, Me.gccSellVeto, Me.gccSellLimit, Me.GcSellRepID, Me.gccSellLimitChk})
        Me.gcBondSellView.DetailHeight = 431
        Me.gcBondSellView.GridControl = Me.gcBondPurchase
        Me.gcBondSellView.IndicatorWidth = 35
        Me.gcBondSellView.Name = "gcBondSellView"
        Me.gcBondSellView.OptionsCustomization.AllowGroup = False
        Me.gcBondSellView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondSellView.OptionsPrint.PrintPreview = True
        Me.gcBondSellView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcBondSellView.OptionsView.ColumnAutoWidth = False
        Me.gcBondSellView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.gcBondSellView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBondSellView.OptionsView.ShowFooter = True
        Me.gcBondSellView.OptionsView.ShowGroupPanel = False
        '
        'gcSellMasterID
        '
        Me.gcSellMasterID.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellMasterID.AppearanceCell.Options.UseForeColor = True
        Me.gcSellMasterID.Caption = "gcSellMasterID"
        Me.gcSellMasterID.FieldName = "qMasterID"
        Me.gcSellMasterID.MinWidth = 23
        Me.gcSellMasterID.Name = "gcSellMasterID"
        Me.gcSellMasterID.OptionsColumn.AllowEdit = False
        Me.gcSellMasterID.Visible = True
        Me.gcSellMasterID.VisibleIndex = 0
        Me.gcSellMasterID.Width = 87
        '
        'gcSellPurchaseDate
        '
        Me.gcSellPurchaseDate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellPurchaseDate.AppearanceCell.Options.UseForeColor = True
        Me.gcSellPurchaseDate.Caption = "gcSellPurchaseDate"
        Me.gcSellPurchaseDate.FieldName = "PurchaseDate"
        Me.gcSellPurchaseDate.MinWidth = 23
        Me.gcSellPurchaseDate.Name = "gcSellPurchaseDate"
        Me.gcSellPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gcSellPurchaseDate.Visible = True
        Me.gcSellPurchaseDate.VisibleIndex = 1
        Me.gcSellPurchaseDate.Width = 87
        '
        'gcSellFund
        '
        Me.gcSellFund.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellFund.AppearanceCell.Options.UseForeColor = True
        Me.gcSellFund.Caption = "Fund Code"
        Me.gcSellFund.FieldName = "qFundCode"
        Me.gcSellFund.MinWidth = 23
        Me.gcSellFund.Name = "gcSellFund"
        Me.gcSellFund.OptionsColumn.AllowEdit = False
        Me.gcSellFund.OptionsColumn.ReadOnly = True
        Me.gcSellFund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gcSellFund.Visible = True
        Me.gcSellFund.VisibleIndex = 2
        Me.gcSellFund.Width = 87
        '
        'gcSellUnit
        '
        Me.gcSellUnit.Caption = "Holding"
        Me.gcSellUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellUnit.FieldName = "TTLUnit"
        Me.gcSellUnit.MinWidth = 23
        Me.gcSellUnit.Name = "gcSellUnit"
        Me.gcSellUnit.OptionsColumn.AllowEdit = False
        Me.gcSellUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "UnitFaceValue", "")})
        Me.gcSellUnit.Visible = True
        Me.gcSellUnit.VisibleIndex = 3
        Me.gcSellUnit.Width = 87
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
        Me.gcSellAlloUnit.MinWidth = 23
        Me.gcSellAlloUnit.Name = "gcSellAlloUnit"
        Me.gcSellAlloUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n}")})
        Me.gcSellAlloUnit.ToolTip = "Key in the Unit for this transaction"
        Me.gcSellAlloUnit.Visible = True
        Me.gcSellAlloUnit.VisibleIndex = 4
        Me.gcSellAlloUnit.Width = 94
        '
        'gccSellPricetoClient
        '
        Me.gccSellPricetoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccSellPricetoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccSellPricetoClient.AppearanceCell.Options.UseBackColor = True
        Me.gccSellPricetoClient.AppearanceCell.Options.UseForeColor = True
        Me.gccSellPricetoClient.Caption = "gccSellPricetoClient"
        Me.gccSellPricetoClient.DisplayFormat.FormatString = "{0:n}"
        Me.gccSellPricetoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSellPricetoClient.FieldName = "PricetoClient"
        Me.gccSellPricetoClient.MinWidth = 23
        Me.gccSellPricetoClient.Name = "gccSellPricetoClient"
        Me.gccSellPricetoClient.Visible = True
        Me.gccSellPricetoClient.VisibleIndex = 5
        Me.gccSellPricetoClient.Width = 87
        '
        'gcSellYieldtoClient
        '
        Me.gcSellYieldtoClient.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gcSellYieldtoClient.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcSellYieldtoClient.AppearanceCell.Options.UseBackColor = True
        Me.gcSellYieldtoClient.AppearanceCell.Options.UseForeColor = True
        Me.gcSellYieldtoClient.Caption = "gcSellYieldtoClient"
        Me.gcSellYieldtoClient.ColumnEdit = Me.CalcSellYieldtoClient
        Me.gcSellYieldtoClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellYieldtoClient.FieldName = "YieldtoClient"
        Me.gcSellYieldtoClient.MinWidth = 23
        Me.gcSellYieldtoClient.Name = "gcSellYieldtoClient"
        Me.gcSellYieldtoClient.Visible = True
        Me.gcSellYieldtoClient.VisibleIndex = 6
        Me.gcSellYieldtoClient.Width = 87
        '
        'gcSellMarketValue
        '
        Me.gcSellMarketValue.Caption = "Market Value"
        Me.gcSellMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellMarketValue.FieldName = "MarketValue"
        Me.gcSellMarketValue.MinWidth = 23
        Me.gcSellMarketValue.Name = "gcSellMarketValue"
        Me.gcSellMarketValue.OptionsColumn.AllowEdit = False
        Me.gcSellMarketValue.OptionsColumn.ReadOnly = True
        Me.gcSellMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        Me.gcSellMarketValue.Visible = True
        Me.gcSellMarketValue.VisibleIndex = 7
        Me.gcSellMarketValue.Width = 65
        '
        'gcSellWSMarketValue
        '
        Me.gcSellWSMarketValue.Caption = "gcSellWSMarketValue"
        Me.gcSellWSMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcSellWSMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSellWSMarketValue.FieldName = "WSCost"
        Me.gcSellWSMarketValue.MinWidth = 23
        Me.gcSellWSMarketValue.Name = "gcSellWSMarketValue"
        Me.gcSellWSMarketValue.OptionsColumn.AllowEdit = False
        Me.gcSellWSMarketValue.OptionsColumn.ReadOnly = True
        Me.gcSellWSMarketValue.Visible = True
        Me.gcSellWSMarketValue.VisibleIndex = 8
        Me.gcSellWSMarketValue.Width = 87
        '
        'gccSellVeto
        '
        Me.gccSellVeto.Caption = "Veto Pass"
        Me.gccSellVeto.FieldName = "Veto"
        Me.gccSellVeto.MinWidth = 23
        Me.gccSellVeto.Name = "gccSellVeto"
        Me.gccSellVeto.OptionsColumn.AllowEdit = False
        Me.gccSellVeto.Visible = True
        Me.gccSellVeto.VisibleIndex = 10
        Me.gccSellVeto.Width = 87
        '
        'gccSellLimit
        '
        Me.gccSellLimit.Caption = "Max Limit"
        Me.gccSellLimit.DisplayFormat.FormatString = "{0:n}"
        Me.gccSellLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSellLimit.FieldName = "MaxLimitAdj"
        Me.gccSellLimit.MinWidth = 23
        Me.gccSellLimit.Name = "gccSellLimit"
        Me.gccSellLimit.OptionsColumn.AllowEdit = False
        Me.gccSellLimit.Visible = True
        Me.gccSellLimit.VisibleIndex = 9
        Me.gccSellLimit.Width = 87
        '
        'GcSellRepID
        '
        Me.GcSellRepID.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcSellRepID.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.GcSellRepID.AppearanceCell.Options.UseBackColor = True
        Me.GcSellRepID.AppearanceCell.Options.UseForeColor = True
        Me.GcSellRepID.Caption = "GcSellRepID"
        Me.GcSellRepID.ColumnEdit = Me.gccCmbRepID
        Me.GcSellRepID.FieldName = "qRepID"
        Me.GcSellRepID.MinWidth = 23
        Me.GcSellRepID.Name = "GcSellRepID"
        Me.GcSellRepID.Visible = True
        Me.GcSellRepID.VisibleIndex = 11
        Me.GcSellRepID.Width = 87
        '
        'gccSellLimitChk
        '
        Me.gccSellLimitChk.Caption = "Uploaded Flag"
        Me.gccSellLimitChk.FieldName = "UpFlag"
        Me.gccSellLimitChk.MinWidth = 23
        Me.gccSellLimitChk.Name = "gccSellLimitChk"
        Me.gccSellLimitChk.OptionsColumn.AllowEdit = False
        Me.gccSellLimitChk.Width = 87
        '
        'GridViewCancelBondOrder
        '
        Me.GridViewCancelBondOrder.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridViewCancelBondOrder.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridViewCancelBondOrder.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridViewCancelBondOrder.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewCancelBondOrder.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridViewCancelBondOrder.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.GridViewCancelBondOrder.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.GridViewCancelBondOrder.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewCancelBondOrder.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridViewCancelBondOrder.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridViewCancelBondOrder.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GridViewCancelBondOrder.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridViewCancelBondOrder.AppearancePrint.Preview.Options.UseBackColor = True
        Me.GridViewCancelBondOrder.AppearancePrint.Preview.Options.UseFont = True
        Me.GridViewCancelBondOrder.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridViewCancelBondOrder.AppearancePrint.Row.BackColor2 = System.Drawing.Color.White
        Me.GridViewCancelBondOrder.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridViewCancelBondOrder.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridViewCancelBondOrder.AppearancePrint.Row.Options.UseFont = True
        Me.GridViewCancelBondOrder.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.GridViewCancelBondOrder.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCancelSelect, Me.gccCancelOrderID, Me.gccCancelFundCode, Me.gccCancelStock, Me.gccCancelAllocateUnit, Me.gccCancelPrice, Me.gccCancelMarketValue})
        Me.GridViewCancelBondOrder.DetailHeight = 431
        Me.GridViewCancelBondOrder.GridControl = Me.gcBondPurchase
        Me.GridViewCancelBondOrder.IndicatorWidth = 35
        Me.GridViewCancelBondOrder.Name = "GridViewCancelBondOrder"
        Me.GridViewCancelBondOrder.NewItemRowText = "Press insert button to insert new row"
        Me.GridViewCancelBondOrder.OptionsCustomization.AllowGroup = False
        Me.GridViewCancelBondOrder.OptionsPrint.ExpandAllDetails = True
        Me.GridViewCancelBondOrder.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewCancelBondOrder.OptionsView.ColumnAutoWidth = False
        Me.GridViewCancelBondOrder.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.GridViewCancelBondOrder.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridViewCancelBondOrder.OptionsView.ShowFooter = True
        Me.GridViewCancelBondOrder.OptionsView.ShowGroupPanel = False
        '
        'gccCancelSelect
        '
        Me.gccCancelSelect.Caption = "gccCancelSelect"
        Me.gccCancelSelect.ColumnEdit = Me.RepositoryChkEditSelect
        Me.gccCancelSelect.FieldName = "Select"
        Me.gccCancelSelect.MinWidth = 23
        Me.gccCancelSelect.Name = "gccCancelSelect"
        Me.gccCancelSelect.Visible = True
        Me.gccCancelSelect.VisibleIndex = 0
        Me.gccCancelSelect.Width = 87
        '
        'gccCancelOrderID
        '
        Me.gccCancelOrderID.Caption = "gccCancelOrderID"
        Me.gccCancelOrderID.FieldName = "qBndOrderID"
        Me.gccCancelOrderID.MinWidth = 23
        Me.gccCancelOrderID.Name = "gccCancelOrderID"
        Me.gccCancelOrderID.OptionsColumn.AllowEdit = False
        Me.gccCancelOrderID.Visible = True
        Me.gccCancelOrderID.VisibleIndex = 1
        Me.gccCancelOrderID.Width = 87
        '
        'gccCancelFundCode
        '
        Me.gccCancelFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCancelFundCode.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccCancelFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccCancelFundCode.AppearanceCell.Options.UseForeColor = True
        Me.gccCancelFundCode.Caption = "gccFundCode"
        Me.gccCancelFundCode.FieldName = "qFundCode"
        Me.gccCancelFundCode.MinWidth = 23
        Me.gccCancelFundCode.Name = "gccCancelFundCode"
        Me.gccCancelFundCode.OptionsColumn.AllowEdit = False
        Me.gccCancelFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gccCancelFundCode.ToolTip = "Choose a Fund Code from the drop down list"
        Me.gccCancelFundCode.Visible = True
        Me.gccCancelFundCode.VisibleIndex = 2
        Me.gccCancelFundCode.Width = 113
        '
        'gccCancelStock
        '
        Me.gccCancelStock.Caption = "gccCancelStock"
        Me.gccCancelStock.FieldName = "qStockCode"
        Me.gccCancelStock.MinWidth = 23
        Me.gccCancelStock.Name = "gccCancelStock"
        Me.gccCancelStock.OptionsColumn.AllowEdit = False
        Me.gccCancelStock.Visible = True
        Me.gccCancelStock.VisibleIndex = 3
        Me.gccCancelStock.Width = 87
        '
        'gccCancelAllocateUnit
        '
        Me.gccCancelAllocateUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCancelAllocateUnit.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccCancelAllocateUnit.AppearanceCell.Options.UseBackColor = True
        Me.gccCancelAllocateUnit.AppearanceCell.Options.UseForeColor = True
        Me.gccCancelAllocateUnit.Caption = "gccAllocatedUnit"
        Me.gccCancelAllocateUnit.ColumnEdit = Me.CalcBuyUnit
        Me.gccCancelAllocateUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gccCancelAllocateUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCancelAllocateUnit.FieldName = "AllocateUnit"
        Me.gccCancelAllocateUnit.MinWidth = 23
        Me.gccCancelAllocateUnit.Name = "gccCancelAllocateUnit"
        Me.gccCancelAllocateUnit.OptionsColumn.AllowEdit = False
        Me.gccCancelAllocateUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AllocateUnit", " {0:n} ", "1")})
        Me.gccCancelAllocateUnit.ToolTip = "Key in the Unit for this transaction"
        Me.gccCancelAllocateUnit.Visible = True
        Me.gccCancelAllocateUnit.VisibleIndex = 4
        Me.gccCancelAllocateUnit.Width = 86
        '
        'gccCancelPrice
        '
        Me.gccCancelPrice.Caption = "gccCancelPrice"
        Me.gccCancelPrice.FieldName = "Price"
        Me.gccCancelPrice.MinWidth = 23
        Me.gccCancelPrice.Name = "gccCancelPrice"
        Me.gccCancelPrice.OptionsColumn.AllowEdit = False
        Me.gccCancelPrice.Visible = True
        Me.gccCancelPrice.VisibleIndex = 5
        Me.gccCancelPrice.Width = 87
        '
        'gccCancelMarketValue
        '
        Me.gccCancelMarketValue.Caption = "gccMarketValue"
        Me.gccCancelMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccCancelMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCancelMarketValue.FieldName = "MarketValue"
        Me.gccCancelMarketValue.MinWidth = 23
        Me.gccCancelMarketValue.Name = "gccCancelMarketValue"
        Me.gccCancelMarketValue.OptionsColumn.AllowEdit = False
        Me.gccCancelMarketValue.OptionsColumn.ReadOnly = True
        Me.gccCancelMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValue", " {0:n}")})
        Me.gccCancelMarketValue.Visible = True
        Me.gccCancelMarketValue.VisibleIndex = 6
        Me.gccCancelMarketValue.Width = 100
        '
        'UCRBBondOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBondPurchase)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRBBondOrder"
        Me.Size = New System.Drawing.Size(1163, 581)
        CType(Me.GroupControlOrderDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlOrderDetails.ResumeLayout(False)
        Me.GroupControlOrderDetails.PerformLayout()
        CType(Me.TxtDealerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MmEditRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBuyYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEditSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBndStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtBNDName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcBondPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondPurchaseView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBuyYieldtoClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbRepID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSellUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryChkEditSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSellYieldtoClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondSellView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCancelBondOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
