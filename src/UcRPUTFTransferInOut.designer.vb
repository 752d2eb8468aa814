Partial Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpTransfer = New DevExpress.XtraEditors.GroupControl()
        Me.LblExcludeCost = New DevExpress.XtraEditors.LabelControl()
        Me.tickExclude = New DevExpress.XtraEditors.CheckEdit()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.CalcAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTradeDt = New DevExpress.XtraEditors.DateEdit()
        Me.LblTransferFee = New DevExpress.XtraEditors.LabelControl()
        Me.CalcTransferFee = New DevExpress.XtraEditors.CalcEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.ChkTransferTo = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbFundTran = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbMasterID = New FendarenControls.FendarenLookUpEdit()
        Me.LblMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblUFV = New DevExpress.XtraEditors.LabelControl()
        Me.CalcUFV = New DevExpress.XtraEditors.CalcEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblTransferType = New DevExpress.XtraEditors.LabelControl()
        Me.rgTransferType = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.txtRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.grpStockDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcStockDetails = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPurchasePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTransferFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExcludeCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpNull = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDt = New DevExpress.XtraEditors.DateEdit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTransfer.SuspendLayout()
        CType(Me.tickExclude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcTransferFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTransferTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundTran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgTransferType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStockDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStockDetails.SuspendLayout()
        CType(Me.gcStockDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcStockDetails.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpNull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'grpTransfer
        '
        Me.grpTransfer.Controls.Add(Me.LblValueDate)
        Me.grpTransfer.Controls.Add(Me.dtpValueDt)
        Me.grpTransfer.Controls.Add(Me.LblExcludeCost)
        Me.grpTransfer.Controls.Add(Me.tickExclude)
        Me.grpTransfer.Controls.Add(Me.LblPrice)
        Me.grpTransfer.Controls.Add(Me.CalcPrice)
        Me.grpTransfer.Controls.Add(Me.LblAmount)
        Me.grpTransfer.Controls.Add(Me.CalcAmount)
        Me.grpTransfer.Controls.Add(Me.LblTradeDate)
        Me.grpTransfer.Controls.Add(Me.dtpTradeDt)
        Me.grpTransfer.Controls.Add(Me.LblTransferFee)
        Me.grpTransfer.Controls.Add(Me.CalcTransferFee)
        Me.grpTransfer.Controls.Add(Me.LblRemarks)
        Me.grpTransfer.Controls.Add(Me.ChkTransferTo)
        Me.grpTransfer.Controls.Add(Me.cmbFundTran)
        Me.grpTransfer.Controls.Add(Me.PanelControl2)
        Me.grpTransfer.Controls.Add(Me.cmbMasterID)
        Me.grpTransfer.Controls.Add(Me.LblMasterID)
        Me.grpTransfer.Controls.Add(Me.cmbStockCode)
        Me.grpTransfer.Controls.Add(Me.LblUFV)
        Me.grpTransfer.Controls.Add(Me.CalcUFV)
        Me.grpTransfer.Controls.Add(Me.LblStockCode)
        Me.grpTransfer.Controls.Add(Me.LblFundCode)
        Me.grpTransfer.Controls.Add(Me.LblTransferType)
        Me.grpTransfer.Controls.Add(Me.rgTransferType)
        Me.grpTransfer.Controls.Add(Me.cmbFundCode)
        Me.grpTransfer.Controls.Add(Me.LblProductType)
        Me.grpTransfer.Controls.Add(Me.txtRemarks)
        Me.grpTransfer.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpTransfer.Location = New System.Drawing.Point(0, 0)
        Me.grpTransfer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpTransfer.Name = "grpTransfer"
        Me.grpTransfer.Size = New System.Drawing.Size(1431, 368)
        Me.grpTransfer.TabIndex = 1
        Me.grpTransfer.Text = "grpTransfer"
        '
        'LblExcludeCost
        '
        Me.LblExcludeCost.Location = New System.Drawing.Point(493, 225)
        Me.LblExcludeCost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblExcludeCost.Name = "LblExcludeCost"
        Me.LblExcludeCost.Size = New System.Drawing.Size(84, 16)
        Me.LblExcludeCost.TabIndex = 45
        Me.LblExcludeCost.Text = "LblExcludeCost"
        '
        'tickExclude
        '
        Me.tickExclude.Location = New System.Drawing.Point(605, 223)
        Me.tickExclude.Name = "tickExclude"
        Me.tickExclude.Properties.Caption = ""
        Me.tickExclude.Size = New System.Drawing.Size(127, 23)
        ToolTipTitleItem3.Text = "Without Cost?"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Uncheck - With Cost" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check - Without Cost"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.tickExclude.SuperTip = SuperToolTip3
        Me.tickExclude.TabIndex = 44
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(493, 131)
        Me.LblPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(44, 16)
        Me.LblPrice.TabIndex = 42
        Me.LblPrice.Text = "LblPrice"
        '
        'CalcPrice
        '
        Me.CalcPrice.Location = New System.Drawing.Point(605, 125)
        Me.CalcPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcPrice.Name = "CalcPrice"
        Me.CalcPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPrice.Properties.DisplayFormat.FormatString = "{0:n4}"
        Me.CalcPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcPrice.Size = New System.Drawing.Size(285, 24)
        Me.CalcPrice.TabIndex = 43
        '
        'LblAmount
        '
        Me.LblAmount.Location = New System.Drawing.Point(493, 160)
        Me.LblAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAmount.Name = "LblAmount"
        Me.LblAmount.Size = New System.Drawing.Size(60, 16)
        Me.LblAmount.TabIndex = 40
        Me.LblAmount.Text = "LblAmount"
        '
        'CalcAmount
        '
        Me.CalcAmount.Enabled = False
        Me.CalcAmount.Location = New System.Drawing.Point(605, 155)
        Me.CalcAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcAmount.Name = "CalcAmount"
        Me.CalcAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcAmount.Properties.Appearance.Options.UseBackColor = True
        Me.CalcAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcAmount.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcAmount.Size = New System.Drawing.Size(285, 24)
        Me.CalcAmount.TabIndex = 41
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(45, 102)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(76, 16)
        Me.LblTradeDate.TabIndex = 38
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'dtpTradeDt
        '
        Me.dtpTradeDt.EditValue = Nothing
        Me.dtpTradeDt.Location = New System.Drawing.Point(157, 96)
        Me.dtpTradeDt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeDt.Name = "dtpTradeDt"
        Me.dtpTradeDt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDt.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDt.Size = New System.Drawing.Size(285, 24)
        Me.dtpTradeDt.TabIndex = 39
        '
        'LblTransferFee
        '
        Me.LblTransferFee.Location = New System.Drawing.Point(493, 195)
        Me.LblTransferFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTransferFee.Name = "LblTransferFee"
        Me.LblTransferFee.Size = New System.Drawing.Size(86, 16)
        Me.LblTransferFee.TabIndex = 36
        Me.LblTransferFee.Text = "LblTransferFee"
        '
        'CalcTransferFee
        '
        Me.CalcTransferFee.Location = New System.Drawing.Point(605, 187)
        Me.CalcTransferFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcTransferFee.Name = "CalcTransferFee"
        Me.CalcTransferFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcTransferFee.Properties.Appearance.Options.UseBackColor = True
        Me.CalcTransferFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcTransferFee.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcTransferFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcTransferFee.Size = New System.Drawing.Size(285, 24)
        Me.CalcTransferFee.TabIndex = 37
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(493, 49)
        Me.LblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(66, 16)
        Me.LblRemarks.TabIndex = 35
        Me.LblRemarks.Text = "LblRemarks"
        '
        'ChkTransferTo
        '
        Me.ChkTransferTo.Location = New System.Drawing.Point(47, 248)
        Me.ChkTransferTo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkTransferTo.Name = "ChkTransferTo"
        Me.ChkTransferTo.Properties.Caption = "ChkTransferTo"
        Me.ChkTransferTo.Size = New System.Drawing.Size(106, 23)
        Me.ChkTransferTo.TabIndex = 32
        '
        'cmbFundTran
        '
        Me.cmbFundTran.Enabled = False
        Me.cmbFundTran.Location = New System.Drawing.Point(157, 247)
        Me.cmbFundTran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundTran.Name = "cmbFundTran"
        Me.cmbFundTran.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundTran.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundTran.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundTran.Properties.DropDownRows = 8
        Me.cmbFundTran.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundTran.Properties.HotTrackItems = False
        Me.cmbFundTran.Properties.NullText = ""
        Me.cmbFundTran.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundTran.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundTran.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundTran.Size = New System.Drawing.Size(285, 24)
        Me.cmbFundTran.TabIndex = 31
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 281)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1427, 85)
        Me.PanelControl2.TabIndex = 24
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.BtnSave)
        Me.PanelControl4.Controls.Add(Me.BtnAdd)
        Me.PanelControl4.Controls.Add(Me.BtnDelete)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(810, 0)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(617, 85)
        Me.PanelControl4.TabIndex = 25
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(510, 5)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(104, 73)
        Me.BtnSave.TabIndex = 16
        Me.BtnSave.Text = "BtnSave"
        '
        'BtnAdd
        '
        Me.BtnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnAdd.Location = New System.Drawing.Point(290, 5)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(104, 73)
        Me.BtnAdd.TabIndex = 14
        Me.BtnAdd.Text = "BtnAdd"
        '
        'BtnDelete
        '
        Me.BtnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnDelete.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.BtnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnDelete.Location = New System.Drawing.Point(400, 4)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(104, 73)
        Me.BtnDelete.TabIndex = 15
        Me.BtnDelete.Text = "BtnDelete"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(486, 81)
        Me.PanelControl3.TabIndex = 24
        '
        'cmbMasterID
        '
        Me.cmbMasterID.Location = New System.Drawing.Point(157, 217)
        Me.cmbMasterID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbMasterID.Name = "cmbMasterID"
        Me.cmbMasterID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMasterID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMasterID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMasterID.Properties.DropDownRows = 8
        Me.cmbMasterID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMasterID.Properties.HotTrackItems = False
        Me.cmbMasterID.Properties.NullText = ""
        Me.cmbMasterID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbMasterID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMasterID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMasterID.Size = New System.Drawing.Size(285, 24)
        Me.cmbMasterID.TabIndex = 4
        '
        'LblMasterID
        '
        Me.LblMasterID.Location = New System.Drawing.Point(47, 223)
        Me.LblMasterID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblMasterID.Name = "LblMasterID"
        Me.LblMasterID.Size = New System.Drawing.Size(67, 16)
        Me.LblMasterID.TabIndex = 22
        Me.LblMasterID.Text = "LblMasterID"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(157, 185)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(285, 24)
        Me.cmbStockCode.TabIndex = 3
        '
        'LblUFV
        '
        Me.LblUFV.Location = New System.Drawing.Point(493, 102)
        Me.LblUFV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUFV.Name = "LblUFV"
        Me.LblUFV.Size = New System.Drawing.Size(39, 16)
        Me.LblUFV.TabIndex = 5
        Me.LblUFV.Text = "LblUFV"
        '
        'CalcUFV
        '
        Me.CalcUFV.Location = New System.Drawing.Point(605, 96)
        Me.CalcUFV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcUFV.Name = "CalcUFV"
        Me.CalcUFV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcUFV.Properties.Appearance.Options.UseBackColor = True
        Me.CalcUFV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcUFV.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcUFV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUFV.Size = New System.Drawing.Size(285, 24)
        Me.CalcUFV.TabIndex = 6
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(47, 191)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 3
        Me.LblStockCode.Text = "LblStockCode"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(47, 159)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 2
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblTransferType
        '
        Me.LblTransferType.Location = New System.Drawing.Point(45, 53)
        Me.LblTransferType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTransferType.Name = "LblTransferType"
        Me.LblTransferType.Size = New System.Drawing.Size(93, 16)
        Me.LblTransferType.TabIndex = 0
        Me.LblTransferType.Text = "LblTransferType"
        '
        'rgTransferType
        '
        Me.rgTransferType.EditValue = False
        Me.rgTransferType.Location = New System.Drawing.Point(157, 32)
        Me.rgTransferType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rgTransferType.Name = "rgTransferType"
        Me.rgTransferType.Properties.AccessibleName = ""
        Me.rgTransferType.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDownGrid
        Me.rgTransferType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgTransferType.Properties.Appearance.Options.UseBackColor = True
        Me.rgTransferType.Properties.Columns = 2
        Me.rgTransferType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Transfer In"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Transfer Out")})
        Me.rgTransferType.Size = New System.Drawing.Size(285, 58)
        ToolTipTitleItem4.Text = "Cash Transaction Type"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please select Cash Transaction Type: - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Injection or Withdrawal"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.rgTransferType.SuperTip = SuperToolTip4
        Me.rgTransferType.TabIndex = 0
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(157, 153)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(285, 24)
        Me.cmbFundCode.TabIndex = 2
        '
        'LblProductType
        '
        Me.LblProductType.Location = New System.Drawing.Point(45, 53)
        Me.LblProductType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(75, 16)
        Me.LblProductType.TabIndex = 17
        Me.LblProductType.Text = "Product Type"
        Me.LblProductType.Visible = False
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(605, 28)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.txtRemarks.Size = New System.Drawing.Size(285, 62)
        Me.txtRemarks.TabIndex = 34
        '
        'grpStockDetails
        '
        Me.grpStockDetails.Controls.Add(Me.gcStockDetails)
        Me.grpStockDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpStockDetails.Location = New System.Drawing.Point(0, 368)
        Me.grpStockDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpStockDetails.Name = "grpStockDetails"
        Me.grpStockDetails.Size = New System.Drawing.Size(1431, 347)
        Me.grpStockDetails.TabIndex = 18
        '
        'gcStockDetails
        '
        Me.gcStockDetails.Controls.Add(Me.GridControl1)
        Me.gcStockDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcStockDetails.Location = New System.Drawing.Point(2, 31)
        Me.gcStockDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcStockDetails.Name = "gcStockDetails"
        Me.gcStockDetails.Size = New System.Drawing.Size(1427, 314)
        Me.gcStockDetails.TabIndex = 18
        Me.gcStockDetails.Text = "gcStockDetails"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(2, 31)
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1423, 281)
        Me.GridControl1.TabIndex = 19
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcGrpID, Me.gcProductType, Me.gcTrnCode, Me.gcFundCode, Me.gcStockCode, Me.gcValueDate, Me.gcPurchasePrice, Me.gcUnitFaceValue, Me.gcProceed, Me.gccAmount, Me.gcExchangeRate, Me.gcRemarks, Me.gcTransferFee, Me.gcExcludeCost, Me.gcTradeDate})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.MultiSelect = True
        Me.GridView2.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView2.OptionsSelection.UseIndicatorForSelection = False
        '
        'gcGrpID
        '
        Me.gcGrpID.Caption = "gcGrpID"
        Me.gcGrpID.FieldName = "qUTFGroupID"
        Me.gcGrpID.MinWidth = 25
        Me.gcGrpID.Name = "gcGrpID"
        Me.gcGrpID.OptionsColumn.AllowEdit = False
        Me.gcGrpID.Visible = True
        Me.gcGrpID.VisibleIndex = 1
        Me.gcGrpID.Width = 119
        '
        'gcProductType
        '
        Me.gcProductType.Caption = "gcProductType"
        Me.gcProductType.FieldName = "qProductType"
        Me.gcProductType.Name = "gcProductType"
        Me.gcProductType.OptionsColumn.AllowEdit = False
        Me.gcProductType.Visible = True
        Me.gcProductType.VisibleIndex = 2
        Me.gcProductType.Width = 94
        '
        'gcTrnCode
        '
        Me.gcTrnCode.Caption = "gcTrnCode"
        Me.gcTrnCode.FieldName = "qTrnCode"
        Me.gcTrnCode.Name = "gcTrnCode"
        Me.gcTrnCode.OptionsColumn.AllowEdit = False
        Me.gcTrnCode.Visible = True
        Me.gcTrnCode.VisibleIndex = 3
        Me.gcTrnCode.Width = 98
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "gcFundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 5
        Me.gcFundCode.Width = 104
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "gcStockCode"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 4
        Me.gcStockCode.Width = 104
        '
        'gcValueDate
        '
        Me.gcValueDate.Caption = "gcValueDate"
        Me.gcValueDate.DisplayFormat.FormatString = "d"
        Me.gcValueDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcValueDate.FieldName = "ValueDate"
        Me.gcValueDate.Name = "gcValueDate"
        Me.gcValueDate.Visible = True
        Me.gcValueDate.VisibleIndex = 7
        Me.gcValueDate.Width = 76
        '
        'gcPurchasePrice
        '
        Me.gcPurchasePrice.Caption = "gcPurchasePrice"
        Me.gcPurchasePrice.DisplayFormat.FormatString = "#,##0.0000"
        Me.gcPurchasePrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcPurchasePrice.FieldName = "PurchasePrice"
        Me.gcPurchasePrice.MinWidth = 25
        Me.gcPurchasePrice.Name = "gcPurchasePrice"
        Me.gcPurchasePrice.Visible = True
        Me.gcPurchasePrice.VisibleIndex = 9
        Me.gcPurchasePrice.Width = 97
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 8
        Me.gcUnitFaceValue.Width = 76
        '
        'gcProceed
        '
        Me.gcProceed.Caption = "gcProceed"
        Me.gcProceed.DisplayFormat.FormatString = "n2"
        Me.gcProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcProceed.FieldName = "Proceed"
        Me.gcProceed.Name = "gcProceed"
        Me.gcProceed.Width = 59
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "gccAmount"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "Amount"
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 10
        Me.gccAmount.Width = 76
        '
        'gcExchangeRate
        '
        Me.gcExchangeRate.Caption = "gcExchangeRate"
        Me.gcExchangeRate.FieldName = "ExchangeRate"
        Me.gcExchangeRate.Name = "gcExchangeRate"
        Me.gcExchangeRate.Width = 59
        '
        'gcRemarks
        '
        Me.gcRemarks.Caption = "gcRemarks"
        Me.gcRemarks.FieldName = "Remarks"
        Me.gcRemarks.MinWidth = 24
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.Visible = True
        Me.gcRemarks.VisibleIndex = 12
        Me.gcRemarks.Width = 118
        '
        'gcTransferFee
        '
        Me.gcTransferFee.Caption = "gcTransferFee"
        Me.gcTransferFee.FieldName = "TransferFee"
        Me.gcTransferFee.MinWidth = 25
        Me.gcTransferFee.Name = "gcTransferFee"
        Me.gcTransferFee.Visible = True
        Me.gcTransferFee.VisibleIndex = 11
        Me.gcTransferFee.Width = 122
        '
        'gcExcludeCost
        '
        Me.gcExcludeCost.Caption = "Exclude Cost"
        Me.gcExcludeCost.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcExcludeCost.FieldName = "ExcludeCost"
        Me.gcExcludeCost.MinWidth = 25
        Me.gcExcludeCost.Name = "gcExcludeCost"
        Me.gcExcludeCost.Visible = True
        Me.gcExcludeCost.VisibleIndex = 13
        Me.gcExcludeCost.Width = 139
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RepositoryItemCheckEdit1.DisplayValueChecked = "1"
        Me.RepositoryItemCheckEdit1.DisplayValueUnchecked = "0"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gcTradeDate
        '
        Me.gcTradeDate.Caption = "gcTradeDate"
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.MinWidth = 25
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 6
        Me.gcTradeDate.Width = 95
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(45, 131)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(74, 16)
        Me.LblValueDate.TabIndex = 46
        Me.LblValueDate.Text = "LblValueDate"
        '
        'dtpValueDt
        '
        Me.dtpValueDt.EditValue = Nothing
        Me.dtpValueDt.Location = New System.Drawing.Point(157, 125)
        Me.dtpValueDt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpValueDt.Name = "dtpValueDt"
        Me.dtpValueDt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDt.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDt.Size = New System.Drawing.Size(285, 24)
        Me.dtpValueDt.TabIndex = 47
        '
        'UcRPUTFTransferInOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpStockDetails)
        Me.Controls.Add(Me.grpTransfer)
        Me.Name = "UcRPUTFTransferInOut"
        Me.Size = New System.Drawing.Size(1431, 715)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTransfer.ResumeLayout(False)
        Me.grpTransfer.PerformLayout()
        CType(Me.tickExclude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcTransferFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTransferTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundTran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgTransferType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStockDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStockDetails.ResumeLayout(False)
        CType(Me.gcStockDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcStockDetails.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpNull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
