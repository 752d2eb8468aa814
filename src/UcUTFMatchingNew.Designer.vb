Partial Class UcUTFMatchingNew
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gvColUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAccountType = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAccountType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.txtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOrderID = New DevExpress.XtraEditors.TextEdit()
        Me.LblOrderID = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTrnCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.calcFinalPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.calcSumNetInvAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblSumUnits = New DevExpress.XtraEditors.LabelControl()
        Me.calcSumUnits = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumBankCharges = New DevExpress.XtraEditors.CalcEdit()
        Me.calcSumServiceFee = New DevExpress.XtraEditors.CalcEdit()
        Me.dvpCP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LblBookingProcessScreen = New DevExpress.XtraEditors.LabelControl()
        Me.LblBookingProcess = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpgUpFrAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColServiceFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPRSOriUTFID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calcSumUpfrontCharge = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.grpDate = New DevExpress.XtraEditors.GroupControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpRetail = New DevExpress.XtraEditors.GroupControl()
        Me.lblRetailPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRetailPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.grpTotal = New DevExpress.XtraEditors.GroupControl()
        Me.CalcSumGSTAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.calcSumGrossProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.lblSumNetInvAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumServiceFee = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumBankCharges = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumUpfrontCharge = New DevExpress.XtraEditors.LabelControl()
        Me.lblSumGProceed = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleGroup = New DevExpress.XtraEditors.LabelControl()
        Me.txtSettleGroup = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pProcess = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.dvpCashAcc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccountType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFinalPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.calcSumNetInvAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumUnits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumBankCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumServiceFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumUpfrontCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDate.SuspendLayout()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpRetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRetail.SuspendLayout()
        CType(Me.CalcRetailPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTotal.SuspendLayout()
        CType(Me.CalcSumGSTAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSumGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSettleGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pProcess.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.dvpCashAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColUTFTrnID
        '
        Me.gvColUTFTrnID.Caption = "UTF Tran ID"
        Me.gvColUTFTrnID.FieldName = "qUTFTrnID"
        Me.gvColUTFTrnID.MinWidth = 22
        Me.gvColUTFTrnID.Name = "gvColUTFTrnID"
        Me.gvColUTFTrnID.OptionsColumn.AllowEdit = False
        Me.gvColUTFTrnID.Visible = True
        Me.gvColUTFTrnID.VisibleIndex = 0
        Me.gvColUTFTrnID.Width = 87
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(156, 69)
        Me.cmbCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.DropDownRows = 8
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(157, 22)
        Me.cmbCPCode.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCashAcc.SetValidationRule(Me.cmbCPCode, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCP.SetValidationRule(Me.cmbCPCode, ConditionValidationRule2)
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.lblAccountType)
        Me.PanelControl4.Controls.Add(Me.cmbCPCode)
        Me.PanelControl4.Controls.Add(Me.btnSearch)
        Me.PanelControl4.Controls.Add(Me.lblCPCode)
        Me.PanelControl4.Controls.Add(Me.CmbTranMode)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.cmbAccountType)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(455, 103)
        Me.PanelControl4.TabIndex = 34
        '
        'lblAccountType
        '
        Me.lblAccountType.Location = New System.Drawing.Point(26, 18)
        Me.lblAccountType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAccountType.Name = "lblAccountType"
        Me.lblAccountType.Size = New System.Drawing.Size(50, 16)
        Me.lblAccountType.TabIndex = 24
        Me.lblAccountType.Text = "Account:"
        '
        'btnSearch
        '
        Me.btnSearch.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(328, 46)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(52, 46)
        Me.btnSearch.TabIndex = 4
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(26, 71)
        Me.lblCPCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(57, 16)
        Me.lblCPCode.TabIndex = 29
        Me.lblCPCode.Text = "lblCPCode"
        '
        'CmbTranMode
        '
        Me.CmbTranMode.Location = New System.Drawing.Point(156, 42)
        Me.CmbTranMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbTranMode.Properties.Items.AddRange(New Object() {"Order", "Switch", "Transfer"})
        Me.CmbTranMode.Size = New System.Drawing.Size(108, 22)
        Me.CmbTranMode.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 46)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 16)
        Me.LabelControl1.TabIndex = 28
        Me.LabelControl1.Text = "Transaction Type:"
        '
        'cmbAccountType
        '
        Me.cmbAccountType.Location = New System.Drawing.Point(156, 14)
        Me.cmbAccountType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAccountType.Name = "cmbAccountType"
        Me.cmbAccountType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbAccountType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAccountType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbAccountType.Properties.Items.AddRange(New Object() {"CASH", "PRS", "EPF"})
        Me.cmbAccountType.Size = New System.Drawing.Size(108, 22)
        Me.cmbAccountType.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LblStockName)
        Me.PanelControl3.Controls.Add(Me.txtStockName)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.txtOrderID)
        Me.PanelControl3.Controls.Add(Me.LblOrderID)
        Me.PanelControl3.Controls.Add(Me.LblStockCode)
        Me.PanelControl3.Controls.Add(Me.cmbStockCode)
        Me.PanelControl3.Controls.Add(Me.cmbTrnCode)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 131)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(455, 148)
        Me.PanelControl3.TabIndex = 33
        '
        'LblStockName
        '
        Me.LblStockName.Location = New System.Drawing.Point(26, 108)
        Me.LblStockName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(80, 16)
        Me.LblStockName.TabIndex = 33
        Me.LblStockName.Text = "LblStockName"
        '
        'txtStockName
        '
        Me.txtStockName.Enabled = False
        Me.txtStockName.Location = New System.Drawing.Point(156, 105)
        Me.txtStockName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStockName.Name = "txtStockName"
        Me.txtStockName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockName.Size = New System.Drawing.Size(284, 22)
        Me.txtStockName.TabIndex = 32
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(26, 25)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(105, 16)
        Me.LabelControl5.TabIndex = 30
        Me.LabelControl5.Text = "Transaction Code:"
        '
        'txtOrderID
        '
        Me.txtOrderID.Enabled = False
        Me.txtOrderID.Location = New System.Drawing.Point(156, 49)
        Me.txtOrderID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtOrderID.Name = "txtOrderID"
        Me.txtOrderID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOrderID.Properties.Appearance.Options.UseBackColor = True
        Me.txtOrderID.Size = New System.Drawing.Size(157, 22)
        Me.txtOrderID.TabIndex = 6
        '
        'LblOrderID
        '
        Me.LblOrderID.Location = New System.Drawing.Point(26, 52)
        Me.LblOrderID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblOrderID.Name = "LblOrderID"
        Me.LblOrderID.Size = New System.Drawing.Size(61, 16)
        Me.LblOrderID.TabIndex = 31
        Me.LblOrderID.Text = "LblOrderID"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(26, 80)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 16
        Me.LblStockCode.Text = "LblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Enabled = False
        Me.cmbStockCode.Location = New System.Drawing.Point(156, 77)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 407
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Stock Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbStockCode.SuperTip = SuperToolTip1
        Me.cmbStockCode.TabIndex = 7
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpCashAcc.SetValidationRule(Me.cmbStockCode, ConditionValidationRule3)
        '
        'cmbTrnCode
        '
        Me.cmbTrnCode.Enabled = False
        Me.cmbTrnCode.Location = New System.Drawing.Point(156, 21)
        Me.cmbTrnCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbTrnCode.Properties.Items.AddRange(New Object() {"Purchase", "Sale", "Switch In", "Switch Out", "Transfer In", "Transfer Out"})
        Me.cmbTrnCode.Size = New System.Drawing.Size(157, 22)
        Me.cmbTrnCode.TabIndex = 5
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(25, 45)
        Me.lblPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(41, 16)
        Me.lblPrice.TabIndex = 18
        Me.lblPrice.Text = "lblPrice"
        '
        'calcFinalPrice
        '
        Me.calcFinalPrice.Location = New System.Drawing.Point(168, 43)
        Me.calcFinalPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcFinalPrice.Name = "calcFinalPrice"
        Me.calcFinalPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFinalPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcFinalPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcFinalPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFinalPrice.Properties.EditFormat.FormatString = "n6"
        Me.calcFinalPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcFinalPrice.Properties.MaskSettings.Set("mask", "n6")
        Me.calcFinalPrice.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcFinalPrice.Properties.MaskSettings.Set("autoHideDecimalSeparator", False)
        Me.calcFinalPrice.Properties.UseMaskAsDisplayFormat = True
        Me.calcFinalPrice.Size = New System.Drawing.Size(157, 22)
        Me.calcFinalPrice.TabIndex = 8
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(459, 281)
        Me.GroupControl1.TabIndex = 27
        Me.GroupControl1.Text = "Filter Criteria"
        '
        'calcSumNetInvAmt
        '
        Me.calcSumNetInvAmt.Location = New System.Drawing.Point(168, 236)
        Me.calcSumNetInvAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSumNetInvAmt.Name = "calcSumNetInvAmt"
        Me.calcSumNetInvAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumNetInvAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumNetInvAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSumNetInvAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumNetInvAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumNetInvAmt.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumNetInvAmt.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumNetInvAmt.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumNetInvAmt.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumNetInvAmt.Size = New System.Drawing.Size(157, 22)
        Me.calcSumNetInvAmt.TabIndex = 15
        '
        'lblSumUnits
        '
        Me.lblSumUnits.Location = New System.Drawing.Point(25, 73)
        Me.lblSumUnits.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSumUnits.Name = "lblSumUnits"
        Me.lblSumUnits.Size = New System.Drawing.Size(66, 16)
        Me.lblSumUnits.TabIndex = 24
        Me.lblSumUnits.Text = "Total Units:"
        '
        'calcSumUnits
        '
        Me.calcSumUnits.Location = New System.Drawing.Point(168, 71)
        Me.calcSumUnits.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSumUnits.Name = "calcSumUnits"
        Me.calcSumUnits.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumUnits.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumUnits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSumUnits.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.calcSumUnits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUnits.Properties.MaskSettings.Set("mask", "n4")
        Me.calcSumUnits.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumUnits.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumUnits.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumUnits.Size = New System.Drawing.Size(157, 22)
        Me.calcSumUnits.TabIndex = 9
        '
        'calcSumBankCharges
        '
        Me.calcSumBankCharges.Location = New System.Drawing.Point(168, 180)
        Me.calcSumBankCharges.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSumBankCharges.Name = "calcSumBankCharges"
        Me.calcSumBankCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumBankCharges.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumBankCharges.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSumBankCharges.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumBankCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumBankCharges.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumBankCharges.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumBankCharges.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumBankCharges.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumBankCharges.Size = New System.Drawing.Size(157, 22)
        Me.calcSumBankCharges.TabIndex = 13
        '
        'calcSumServiceFee
        '
        Me.calcSumServiceFee.Location = New System.Drawing.Point(168, 153)
        Me.calcSumServiceFee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSumServiceFee.Name = "calcSumServiceFee"
        Me.calcSumServiceFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumServiceFee.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumServiceFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSumServiceFee.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumServiceFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumServiceFee.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumServiceFee.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumServiceFee.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumServiceFee.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumServiceFee.Size = New System.Drawing.Size(157, 22)
        Me.calcSumServiceFee.TabIndex = 12
        '
        'LblBookingProcessScreen
        '
        Me.LblBookingProcessScreen.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBookingProcessScreen.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblBookingProcessScreen.Appearance.Options.UseFont = True
        Me.LblBookingProcessScreen.Appearance.Options.UseForeColor = True
        Me.LblBookingProcessScreen.Location = New System.Drawing.Point(21, 34)
        Me.LblBookingProcessScreen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblBookingProcessScreen.Name = "LblBookingProcessScreen"
        Me.LblBookingProcessScreen.Size = New System.Drawing.Size(180, 20)
        Me.LblBookingProcessScreen.TabIndex = 1
        Me.LblBookingProcessScreen.Text = "UTF Matching Process Screen"
        '
        'LblBookingProcess
        '
        Me.LblBookingProcess.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBookingProcess.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblBookingProcess.Appearance.Options.UseFont = True
        Me.LblBookingProcess.Appearance.Options.UseForeColor = True
        Me.LblBookingProcess.Location = New System.Drawing.Point(21, 2)
        Me.LblBookingProcess.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblBookingProcess.Name = "LblBookingProcess"
        Me.LblBookingProcess.Size = New System.Drawing.Size(247, 28)
        Me.LblBookingProcess.TabIndex = 0
        Me.LblBookingProcess.Text = "UTF Matching Process (Retail)"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 363)
        Me.Grid_Data.MainView = Me.GridView
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1241, 331)
        Me.Grid_Data.TabIndex = 35
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColUTFTrnID, Me.gvColTrnCode, Me.gvColFundCode, Me.gvColFundName, Me.gvColTradeDate, Me.gvColValueDate, Me.gvColSettleDate, Me.gvColSettleCurrency, Me.gvColTranUnit, Me.gvColTranPrice, Me.gvColProceed, Me.gvColUpfrontCharge, Me.gvColUpfrontRebate, Me.gvColCpgUpFrAmt, Me.gvColBankCharges, Me.gvColServiceFee, Me.gvColNetInvAmt, Me.gvColNetProceed, Me.gvColPRSOriUTFID, Me.gvColGSTAmount})
        Me.GridView.DetailHeight = 430
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.gvColUTFTrnID
        GridFormatRule1.ColumnApplyTo = Me.gvColUTFTrnID
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "CompanyTrn"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView.FormatRules.Add(GridFormatRule1)
        Me.GridView.GridControl = Me.Grid_Data
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", Me.gvColTranUnit, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", Me.gvColProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", Me.gvColUpfrontCharge, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", Me.gvColBankCharges, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", Me.gvColNetInvAmt, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", Me.gvColUpfrontRebate, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ServiceFee", Me.gvColServiceFee, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", Me.gvColNetProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CpgUpFrAmt", Me.gvColCpgUpFrAmt, "{0:n}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "Transaction Code"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.MinWidth = 22
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 1
        Me.gvColTrnCode.Width = 87
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Port. Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 22
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 2
        Me.gvColFundCode.Width = 87
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "Port. Fund Name"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 24
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowEdit = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 3
        Me.gvColFundName.Width = 94
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "Trade Date"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.MinWidth = 22
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 4
        Me.gvColTradeDate.Width = 87
        '
        'gvColValueDate
        '
        Me.gvColValueDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColValueDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColValueDate.Caption = "Value Date"
        Me.gvColValueDate.FieldName = "ValueDate"
        Me.gvColValueDate.MinWidth = 22
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.VisibleIndex = 6
        Me.gvColValueDate.Width = 87
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColSettleDate.AppearanceCell.Options.UseBackColor = True
        Me.gvColSettleDate.Caption = "Settle Date"
        Me.gvColSettleDate.FieldName = "SettleDate"
        Me.gvColSettleDate.MinWidth = 23
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.VisibleIndex = 7
        Me.gvColSettleDate.Width = 87
        '
        'gvColSettleCurrency
        '
        Me.gvColSettleCurrency.Caption = "Currency"
        Me.gvColSettleCurrency.FieldName = "SettleCurrency"
        Me.gvColSettleCurrency.MinWidth = 23
        Me.gvColSettleCurrency.Name = "gvColSettleCurrency"
        Me.gvColSettleCurrency.Visible = True
        Me.gvColSettleCurrency.VisibleIndex = 5
        Me.gvColSettleCurrency.Width = 87
        '
        'gvColTranUnit
        '
        Me.gvColTranUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTranUnit.AppearanceCell.Options.UseBackColor = True
        Me.gvColTranUnit.Caption = "Units"
        Me.gvColTranUnit.DisplayFormat.FormatString = "{0:n4}"
        Me.gvColTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTranUnit.FieldName = "TranUnit"
        Me.gvColTranUnit.MinWidth = 22
        Me.gvColTranUnit.Name = "gvColTranUnit"
        Me.gvColTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", "{0:n4}")})
        Me.gvColTranUnit.Visible = True
        Me.gvColTranUnit.VisibleIndex = 8
        Me.gvColTranUnit.Width = 87
        '
        'gvColTranPrice
        '
        Me.gvColTranPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTranPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColTranPrice.Caption = "Price"
        Me.gvColTranPrice.FieldName = "TranPrice"
        Me.gvColTranPrice.MinWidth = 23
        Me.gvColTranPrice.Name = "gvColTranPrice"
        Me.gvColTranPrice.Visible = True
        Me.gvColTranPrice.VisibleIndex = 9
        Me.gvColTranPrice.Width = 87
        '
        'gvColProceed
        '
        Me.gvColProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColProceed.AppearanceCell.Options.UseBackColor = True
        Me.gvColProceed.Caption = "Gross Proceed"
        Me.gvColProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColProceed.FieldName = "GrossProceed"
        Me.gvColProceed.MinWidth = 22
        Me.gvColProceed.Name = "gvColProceed"
        Me.gvColProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n2}")})
        Me.gvColProceed.Visible = True
        Me.gvColProceed.VisibleIndex = 10
        Me.gvColProceed.Width = 87
        '
        'gvColUpfrontCharge
        '
        Me.gvColUpfrontCharge.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColUpfrontCharge.AppearanceCell.Options.UseBackColor = True
        Me.gvColUpfrontCharge.Caption = "Upfront Charge | Exit Fee"
        Me.gvColUpfrontCharge.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gvColUpfrontCharge.MinWidth = 22
        Me.gvColUpfrontCharge.Name = "gvColUpfrontCharge"
        Me.gvColUpfrontCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", "{0:n2}")})
        Me.gvColUpfrontCharge.Visible = True
        Me.gvColUpfrontCharge.VisibleIndex = 11
        Me.gvColUpfrontCharge.Width = 87
        '
        'gvColUpfrontRebate
        '
        Me.gvColUpfrontRebate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColUpfrontRebate.AppearanceCell.Options.UseBackColor = True
        Me.gvColUpfrontRebate.Caption = "Upfront Rebate"
        Me.gvColUpfrontRebate.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontRebate.FieldName = "UpfrontRebate"
        Me.gvColUpfrontRebate.MinWidth = 23
        Me.gvColUpfrontRebate.Name = "gvColUpfrontRebate"
        Me.gvColUpfrontRebate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", "{0:n2}")})
        Me.gvColUpfrontRebate.Visible = True
        Me.gvColUpfrontRebate.VisibleIndex = 12
        Me.gvColUpfrontRebate.Width = 87
        '
        'gvColCpgUpFrAmt
        '
        Me.gvColCpgUpFrAmt.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColCpgUpFrAmt.AppearanceCell.Options.UseBackColor = True
        Me.gvColCpgUpFrAmt.Caption = "Campaign Upfront"
        Me.gvColCpgUpFrAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCpgUpFrAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCpgUpFrAmt.FieldName = "CpgUpFrAmt"
        Me.gvColCpgUpFrAmt.MinWidth = 23
        Me.gvColCpgUpFrAmt.Name = "gvColCpgUpFrAmt"
        Me.gvColCpgUpFrAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CpgUpFrAmt", "{0:n2}")})
        Me.gvColCpgUpFrAmt.Width = 87
        '
        'gvColBankCharges
        '
        Me.gvColBankCharges.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBankCharges.AppearanceCell.Options.UseBackColor = True
        Me.gvColBankCharges.Caption = "Other Fee"
        Me.gvColBankCharges.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBankCharges.FieldName = "BankCharges"
        Me.gvColBankCharges.MinWidth = 22
        Me.gvColBankCharges.Name = "gvColBankCharges"
        Me.gvColBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", "{0:n2}")})
        Me.gvColBankCharges.Visible = True
        Me.gvColBankCharges.VisibleIndex = 13
        Me.gvColBankCharges.Width = 87
        '
        'gvColServiceFee
        '
        Me.gvColServiceFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColServiceFee.AppearanceCell.Options.UseBackColor = True
        Me.gvColServiceFee.Caption = "Switch | Transfer Fee"
        Me.gvColServiceFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColServiceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColServiceFee.FieldName = "ServiceFee"
        Me.gvColServiceFee.MinWidth = 23
        Me.gvColServiceFee.Name = "gvColServiceFee"
        Me.gvColServiceFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ServiceFee", "{0:n2}")})
        Me.gvColServiceFee.Visible = True
        Me.gvColServiceFee.VisibleIndex = 14
        Me.gvColServiceFee.Width = 52
        '
        'gvColNetInvAmt
        '
        Me.gvColNetInvAmt.Caption = "Net Inv. Amount"
        Me.gvColNetInvAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetInvAmt.FieldName = "NetInvAmt"
        Me.gvColNetInvAmt.MinWidth = 23
        Me.gvColNetInvAmt.Name = "gvColNetInvAmt"
        Me.gvColNetInvAmt.OptionsColumn.AllowEdit = False
        Me.gvColNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", "{0:n2}")})
        Me.gvColNetInvAmt.Visible = True
        Me.gvColNetInvAmt.VisibleIndex = 15
        Me.gvColNetInvAmt.Width = 52
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.MinWidth = 22
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.OptionsColumn.AllowEdit = False
        Me.gvColNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n2}")})
        Me.gvColNetProceed.Width = 87
        '
        'gvColPRSOriUTFID
        '
        Me.gvColPRSOriUTFID.Caption = "PRS ID"
        Me.gvColPRSOriUTFID.FieldName = "PRSOriUTFID"
        Me.gvColPRSOriUTFID.MinWidth = 23
        Me.gvColPRSOriUTFID.Name = "gvColPRSOriUTFID"
        Me.gvColPRSOriUTFID.Width = 87
        '
        'gvColGSTAmount
        '
        Me.gvColGSTAmount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColGSTAmount.AppearanceCell.Options.UseBackColor = True
        Me.gvColGSTAmount.Caption = "Tax Amount"
        Me.gvColGSTAmount.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGSTAmount.FieldName = "GSTAmount"
        Me.gvColGSTAmount.MinWidth = 25
        Me.gvColGSTAmount.Name = "gvColGSTAmount"
        Me.gvColGSTAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GSTAmount", "{0:n2}")})
        Me.gvColGSTAmount.Visible = True
        Me.gvColGSTAmount.VisibleIndex = 16
        Me.gvColGSTAmount.Width = 94
        '
        'calcSumUpfrontCharge
        '
        Me.calcSumUpfrontCharge.Location = New System.Drawing.Point(168, 126)
        Me.calcSumUpfrontCharge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSumUpfrontCharge.Name = "calcSumUpfrontCharge"
        Me.calcSumUpfrontCharge.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumUpfrontCharge.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumUpfrontCharge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSumUpfrontCharge.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumUpfrontCharge.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUpfrontCharge.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumUpfrontCharge.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumUpfrontCharge.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumUpfrontCharge.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumUpfrontCharge.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumUpfrontCharge.Size = New System.Drawing.Size(157, 22)
        Me.calcSumUpfrontCharge.TabIndex = 11
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.grpDate)
        Me.PanelControl2.Controls.Add(Me.grpRetail)
        Me.PanelControl2.Controls.Add(Me.grpTotal)
        Me.PanelControl2.Controls.Add(Me.GroupControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 78)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1241, 285)
        Me.PanelControl2.TabIndex = 37
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.lblSettleDate)
        Me.grpDate.Controls.Add(Me.dtpSettleDate)
        Me.grpDate.Controls.Add(Me.lblValueDate)
        Me.grpDate.Controls.Add(Me.dtpValueDate)
        Me.grpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDate.Location = New System.Drawing.Point(848, 84)
        Me.grpDate.Margin = New System.Windows.Forms.Padding(2)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(391, 199)
        Me.grpDate.TabIndex = 29
        Me.grpDate.Text = "Dates"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(26, 69)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSettleDate.TabIndex = 26
        Me.lblSettleDate.Text = "Settle Date:"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.Location = New System.Drawing.Point(179, 66)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem2.Text = "Value Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Enter Value Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpSettleDate.SuperTip = SuperToolTip2
        Me.dtpSettleDate.TabIndex = 20
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(27, 43)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(67, 16)
        Me.lblValueDate.TabIndex = 26
        Me.lblValueDate.Text = "Value Date:"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(179, 40)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(157, 22)
        ToolTipTitleItem3.Text = "Value Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Value Date"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpValueDate.SuperTip = SuperToolTip3
        Me.dtpValueDate.TabIndex = 19
        '
        'grpRetail
        '
        Me.grpRetail.Controls.Add(Me.lblRetailPrice)
        Me.grpRetail.Controls.Add(Me.CalcRetailPrice)
        Me.grpRetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRetail.Location = New System.Drawing.Point(848, 2)
        Me.grpRetail.Margin = New System.Windows.Forms.Padding(2)
        Me.grpRetail.Name = "grpRetail"
        Me.grpRetail.Size = New System.Drawing.Size(391, 82)
        Me.grpRetail.TabIndex = 30
        Me.grpRetail.Text = "Transaction Price"
        '
        'lblRetailPrice
        '
        Me.lblRetailPrice.Location = New System.Drawing.Point(27, 45)
        Me.lblRetailPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblRetailPrice.Name = "lblRetailPrice"
        Me.lblRetailPrice.Size = New System.Drawing.Size(84, 16)
        Me.lblRetailPrice.TabIndex = 33
        Me.lblRetailPrice.Text = "Price to Client:"
        '
        'CalcRetailPrice
        '
        Me.CalcRetailPrice.Location = New System.Drawing.Point(179, 42)
        Me.CalcRetailPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcRetailPrice.Name = "CalcRetailPrice"
        Me.CalcRetailPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcRetailPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcRetailPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcRetailPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRetailPrice.Properties.MaskSettings.Set("mask", "n6")
        Me.CalcRetailPrice.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.CalcRetailPrice.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.CalcRetailPrice.Properties.UseMaskAsDisplayFormat = True
        Me.CalcRetailPrice.Size = New System.Drawing.Size(157, 22)
        Me.CalcRetailPrice.TabIndex = 15
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule4.ErrorText = "This value is not valid"
        ConditionValidationRule4.Value1 = 0R
        Me.dvpCashAcc.SetValidationRule(Me.CalcRetailPrice, ConditionValidationRule4)
        '
        'grpTotal
        '
        Me.grpTotal.Controls.Add(Me.CalcSumGSTAmount)
        Me.grpTotal.Controls.Add(Me.LabelControl2)
        Me.grpTotal.Controls.Add(Me.calcSumUnits)
        Me.grpTotal.Controls.Add(Me.calcSumNetInvAmt)
        Me.grpTotal.Controls.Add(Me.lblSumUnits)
        Me.grpTotal.Controls.Add(Me.lblPrice)
        Me.grpTotal.Controls.Add(Me.calcSumBankCharges)
        Me.grpTotal.Controls.Add(Me.calcFinalPrice)
        Me.grpTotal.Controls.Add(Me.calcSumServiceFee)
        Me.grpTotal.Controls.Add(Me.calcSumUpfrontCharge)
        Me.grpTotal.Controls.Add(Me.calcSumGrossProceed)
        Me.grpTotal.Controls.Add(Me.lblSumNetInvAmt)
        Me.grpTotal.Controls.Add(Me.lblSumServiceFee)
        Me.grpTotal.Controls.Add(Me.lblSumBankCharges)
        Me.grpTotal.Controls.Add(Me.lblSumUpfrontCharge)
        Me.grpTotal.Controls.Add(Me.lblSumGProceed)
        Me.grpTotal.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpTotal.Location = New System.Drawing.Point(461, 2)
        Me.grpTotal.Margin = New System.Windows.Forms.Padding(2)
        Me.grpTotal.Name = "grpTotal"
        Me.grpTotal.Size = New System.Drawing.Size(387, 281)
        Me.grpTotal.TabIndex = 28
        Me.grpTotal.Text = "Fund House Value"
        '
        'CalcSumGSTAmount
        '
        Me.CalcSumGSTAmount.Location = New System.Drawing.Point(168, 208)
        Me.CalcSumGSTAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcSumGSTAmount.Name = "CalcSumGSTAmount"
        Me.CalcSumGSTAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcSumGSTAmount.Properties.Appearance.Options.UseBackColor = True
        Me.CalcSumGSTAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcSumGSTAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CalcSumGSTAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcSumGSTAmount.Properties.MaskSettings.Set("mask", "n2")
        Me.CalcSumGSTAmount.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.CalcSumGSTAmount.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.CalcSumGSTAmount.Properties.UseMaskAsDisplayFormat = True
        Me.CalcSumGSTAmount.Size = New System.Drawing.Size(157, 22)
        Me.CalcSumGSTAmount.TabIndex = 14
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(25, 211)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 16)
        Me.LabelControl2.TabIndex = 31
        Me.LabelControl2.Text = "Total GST Amount:"
        '
        'calcSumGrossProceed
        '
        Me.calcSumGrossProceed.Location = New System.Drawing.Point(168, 99)
        Me.calcSumGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcSumGrossProceed.Name = "calcSumGrossProceed"
        Me.calcSumGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSumGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.calcSumGrossProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSumGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSumGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("mask", "n2")
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("autoHideDecimalSeparator", Nothing)
        Me.calcSumGrossProceed.Properties.MaskSettings.Set("valueAfterDelete", Nothing)
        Me.calcSumGrossProceed.Properties.UseMaskAsDisplayFormat = True
        Me.calcSumGrossProceed.Size = New System.Drawing.Size(157, 22)
        Me.calcSumGrossProceed.TabIndex = 10
        '
        'lblSumNetInvAmt
        '
        Me.lblSumNetInvAmt.Location = New System.Drawing.Point(25, 239)
        Me.lblSumNetInvAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSumNetInvAmt.Name = "lblSumNetInvAmt"
        Me.lblSumNetInvAmt.Size = New System.Drawing.Size(130, 16)
        Me.lblSumNetInvAmt.TabIndex = 29
        Me.lblSumNetInvAmt.Text = "Total Net Inv. Amount:"
        '
        'lblSumServiceFee
        '
        Me.lblSumServiceFee.Location = New System.Drawing.Point(25, 156)
        Me.lblSumServiceFee.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSumServiceFee.Name = "lblSumServiceFee"
        Me.lblSumServiceFee.Size = New System.Drawing.Size(105, 16)
        Me.lblSumServiceFee.TabIndex = 28
        Me.lblSumServiceFee.Text = "Total Service Fee:"
        '
        'lblSumBankCharges
        '
        Me.lblSumBankCharges.Location = New System.Drawing.Point(25, 182)
        Me.lblSumBankCharges.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSumBankCharges.Name = "lblSumBankCharges"
        Me.lblSumBankCharges.Size = New System.Drawing.Size(95, 16)
        Me.lblSumBankCharges.TabIndex = 27
        Me.lblSumBankCharges.Text = "Total Other Fee:"
        '
        'lblSumUpfrontCharge
        '
        Me.lblSumUpfrontCharge.Location = New System.Drawing.Point(25, 129)
        Me.lblSumUpfrontCharge.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSumUpfrontCharge.Name = "lblSumUpfrontCharge"
        Me.lblSumUpfrontCharge.Size = New System.Drawing.Size(125, 16)
        Me.lblSumUpfrontCharge.TabIndex = 26
        Me.lblSumUpfrontCharge.Text = "Total Upfront Charge:"
        '
        'lblSumGProceed
        '
        Me.lblSumGProceed.Location = New System.Drawing.Point(25, 104)
        Me.lblSumGProceed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSumGProceed.Name = "lblSumGProceed"
        Me.lblSumGProceed.Size = New System.Drawing.Size(137, 16)
        Me.lblSumGProceed.TabIndex = 25
        Me.lblSumGProceed.Text = "Total Gross Investment:"
        '
        'lblSettleGroup
        '
        Me.lblSettleGroup.Location = New System.Drawing.Point(30, 14)
        Me.lblSettleGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSettleGroup.Name = "lblSettleGroup"
        Me.lblSettleGroup.Size = New System.Drawing.Size(80, 16)
        Me.lblSettleGroup.TabIndex = 20
        Me.lblSettleGroup.Text = "lblSettleGroup"
        '
        'txtSettleGroup
        '
        Me.txtSettleGroup.Location = New System.Drawing.Point(160, 10)
        Me.txtSettleGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSettleGroup.Name = "txtSettleGroup"
        Me.txtSettleGroup.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSettleGroup.Properties.Appearance.Options.UseBackColor = True
        Me.txtSettleGroup.Size = New System.Drawing.Size(303, 22)
        Me.txtSettleGroup.TabIndex = 20
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pProcess)
        Me.PanelControl1.Controls.Add(Me.lblSettleGroup)
        Me.PanelControl1.Controls.Add(Me.txtSettleGroup)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 694)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1241, 82)
        Me.PanelControl1.TabIndex = 38
        '
        'pProcess
        '
        Me.pProcess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pProcess.Controls.Add(Me.btnReset)
        Me.pProcess.Controls.Add(Me.BtnSave)
        Me.pProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.pProcess.Location = New System.Drawing.Point(897, 2)
        Me.pProcess.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pProcess.Name = "pProcess"
        Me.pProcess.Size = New System.Drawing.Size(342, 78)
        Me.pProcess.TabIndex = 2
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(126, 0)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(108, 78)
        Me.btnReset.TabIndex = 22
        Me.btnReset.Text = "Reset"
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(234, 0)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 78)
        Me.BtnSave.TabIndex = 21
        Me.BtnSave.Text = "BtnSave"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblBookingProcessScreen)
        Me.pHeader.Controls.Add(Me.LblBookingProcess)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1241, 78)
        Me.pHeader.TabIndex = 36
        '
        'UcUTFMatchingNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcUTFMatchingNew"
        Me.Size = New System.Drawing.Size(1241, 776)
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccountType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcFinalPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.calcSumNetInvAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumBankCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumServiceFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumUpfrontCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDate.ResumeLayout(False)
        Me.grpDate.PerformLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRetail.ResumeLayout(False)
        Me.grpRetail.PerformLayout()
        CType(Me.CalcRetailPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTotal.ResumeLayout(False)
        Me.grpTotal.PerformLayout()
        CType(Me.CalcSumGSTAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSumGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSettleGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pProcess.ResumeLayout(False)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.dvpCashAcc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
