<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcUTFFundSwitch
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFFundSwitch))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.ListBreachDetails = New DevExpress.XtraEditors.ListBoxControl()
        Me.lblSettleDateTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDateFrom = New DevExpress.XtraEditors.LabelControl()
        Me.lblValueDateTo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccDateTo = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblAvailableValue = New DevExpress.XtraEditors.LabelControl()
        Me.LblAvailableUnit = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControlFundSwitch = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundSwitch = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatusDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSwitchFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFullSwitch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUTFGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblUpfCharge = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.ceSwitchAll = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpSettleDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpValueDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.dtpAccDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.CalcEditSwitchFee = New DevExpress.XtraEditors.CalcEdit()
        Me.lblSwitchingFee = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEditUnitTo = New DevExpress.XtraEditors.CalcEdit()
        Me.lblUnitTo = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEditValueFrom = New DevExpress.XtraEditors.CalcEdit()
        Me.lblValueFrom = New DevExpress.XtraEditors.LabelControl()
        Me.CalcEditUnitFrom = New DevExpress.XtraEditors.CalcEdit()
        Me.lblUnitFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDateFrom = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockTo = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockTo = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockFrom = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDateFrom = New DevExpress.XtraEditors.LabelControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.calcUpfChargeRate = New DevExpress.XtraEditors.CalcEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.ListBreachDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControlFundSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ceSwitchAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditSwitchFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditValueFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnitFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcUpfChargeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(3, 898)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1019, 150)
        Me.PanelControl1.TabIndex = 101
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.ListBreachDetails)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1013, 144)
        Me.GroupControl3.TabIndex = 100
        Me.GroupControl3.Text = "Minimum Requirement Check"
        '
        'ListBreachDetails
        '
        Me.ListBreachDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBreachDetails.Location = New System.Drawing.Point(3, 45)
        Me.ListBreachDetails.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.ListBreachDetails.Name = "ListBreachDetails"
        Me.ListBreachDetails.Size = New System.Drawing.Size(1007, 96)
        Me.ListBreachDetails.TabIndex = 74
        '
        'lblSettleDateTo
        '
        Me.lblSettleDateTo.Location = New System.Drawing.Point(549, 402)
        Me.lblSettleDateTo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSettleDateTo.Name = "lblSettleDateTo"
        Me.lblSettleDateTo.Size = New System.Drawing.Size(141, 25)
        Me.lblSettleDateTo.TabIndex = 68
        Me.lblSettleDateTo.Text = "lblSettleDateTo"
        '
        'lblSettleDateFrom
        '
        Me.lblSettleDateFrom.Location = New System.Drawing.Point(47, 396)
        Me.lblSettleDateFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSettleDateFrom.Name = "lblSettleDateFrom"
        Me.lblSettleDateFrom.Size = New System.Drawing.Size(166, 25)
        Me.lblSettleDateFrom.TabIndex = 66
        Me.lblSettleDateFrom.Text = "lblSettleDateFrom"
        '
        'lblValueDateTo
        '
        Me.lblValueDateTo.Location = New System.Drawing.Point(549, 348)
        Me.lblValueDateTo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblValueDateTo.Name = "lblValueDateTo"
        Me.lblValueDateTo.Size = New System.Drawing.Size(140, 25)
        Me.lblValueDateTo.TabIndex = 64
        Me.lblValueDateTo.Text = "lblValueDateTo"
        '
        'lblAccDateTo
        '
        Me.lblAccDateTo.Location = New System.Drawing.Point(549, 292)
        Me.lblAccDateTo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAccDateTo.Name = "lblAccDateTo"
        Me.lblAccDateTo.Size = New System.Drawing.Size(121, 25)
        Me.lblAccDateTo.TabIndex = 62
        Me.lblAccDateTo.Text = "lblAccDateTo"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(786, 749)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(185, 119)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "btnSave"
        '
        'btnReset
        '
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(589, 749)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(185, 119)
        ToolTipTitleItem3.Text = "Reset"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to Reset the Screen"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.btnReset.SuperTip = SuperToolTip2
        Me.btnReset.TabIndex = 17
        Me.btnReset.Text = "btnReset"
        '
        'lblAgentCode
        '
        Me.lblAgentCode.Location = New System.Drawing.Point(297, 121)
        Me.lblAgentCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAgentCode.Name = "lblAgentCode"
        Me.lblAgentCode.Size = New System.Drawing.Size(124, 25)
        Me.lblAgentCode.TabIndex = 56
        Me.lblAgentCode.Text = "lblAgentCode"
        '
        'LblAvailableValue
        '
        Me.LblAvailableValue.Appearance.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblAvailableValue.Appearance.Options.UseForeColor = True
        Me.LblAvailableValue.Location = New System.Drawing.Point(48, 628)
        Me.LblAvailableValue.Margin = New System.Windows.Forms.Padding(6)
        Me.LblAvailableValue.Name = "LblAvailableValue"
        Me.LblAvailableValue.Size = New System.Drawing.Size(162, 25)
        Me.LblAvailableValue.TabIndex = 55
        Me.LblAvailableValue.Text = "LblAvailableValue"
        '
        'LblAvailableUnit
        '
        Me.LblAvailableUnit.Appearance.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblAvailableUnit.Appearance.Options.UseForeColor = True
        Me.LblAvailableUnit.Location = New System.Drawing.Point(47, 542)
        Me.LblAvailableUnit.Margin = New System.Windows.Forms.Padding(6)
        Me.LblAvailableUnit.Name = "LblAvailableUnit"
        Me.LblAvailableUnit.Size = New System.Drawing.Size(148, 25)
        Me.LblAvailableUnit.TabIndex = 54
        Me.LblAvailableUnit.Text = "LblAvailableUnit"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControlFundSwitch)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(707, 1051)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Fund Switch Transaction"
        '
        'GridControlFundSwitch
        '
        Me.GridControlFundSwitch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlFundSwitch.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControlFundSwitch.Location = New System.Drawing.Point(3, 45)
        Me.GridControlFundSwitch.MainView = Me.GridViewFundSwitch
        Me.GridControlFundSwitch.Margin = New System.Windows.Forms.Padding(6)
        Me.GridControlFundSwitch.Name = "GridControlFundSwitch"
        Me.GridControlFundSwitch.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControlFundSwitch.Size = New System.Drawing.Size(701, 1003)
        Me.GridControlFundSwitch.TabIndex = 19
        Me.GridControlFundSwitch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundSwitch})
        '
        'GridViewFundSwitch
        '
        Me.GridViewFundSwitch.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccEdit, Me.gccStatusDesc, Me.gccUTFTrnID, Me.gccTrnCode, Me.gccFundCode, Me.gccAgentCode, Me.gccStockCode, Me.gccTradeDate, Me.gccValueDate, Me.gccSettleDate, Me.gccUnit, Me.gccValue, Me.gccSwitchFee, Me.gccUpfrontCharge, Me.gccFullSwitch, Me.gccStatus, Me.gccUTFGrpID})
        Me.GridViewFundSwitch.DetailHeight = 673
        Me.GridViewFundSwitch.GridControl = Me.GridControlFundSwitch
        Me.GridViewFundSwitch.GroupCount = 1
        Me.GridViewFundSwitch.Name = "GridViewFundSwitch"
        Me.GridViewFundSwitch.OptionsBehavior.ReadOnly = True
        Me.GridViewFundSwitch.OptionsView.ColumnAutoWidth = False
        Me.GridViewFundSwitch.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccUTFGrpID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccEdit
        '
        Me.gccEdit.Caption = "gccEdit"
        Me.gccEdit.FieldName = "Edit"
        Me.gccEdit.MinWidth = 40
        Me.gccEdit.Name = "gccEdit"
        Me.gccEdit.Visible = True
        Me.gccEdit.VisibleIndex = 0
        Me.gccEdit.Width = 150
        '
        'gccStatusDesc
        '
        Me.gccStatusDesc.Caption = "gccStatusDesc"
        Me.gccStatusDesc.FieldName = "StatusDesc"
        Me.gccStatusDesc.MinWidth = 40
        Me.gccStatusDesc.Name = "gccStatusDesc"
        Me.gccStatusDesc.Visible = True
        Me.gccStatusDesc.VisibleIndex = 1
        Me.gccStatusDesc.Width = 150
        '
        'gccUTFTrnID
        '
        Me.gccUTFTrnID.Caption = "gccUTFTrnID"
        Me.gccUTFTrnID.FieldName = "qUTFTrnID"
        Me.gccUTFTrnID.MinWidth = 40
        Me.gccUTFTrnID.Name = "gccUTFTrnID"
        Me.gccUTFTrnID.Visible = True
        Me.gccUTFTrnID.VisibleIndex = 2
        Me.gccUTFTrnID.Width = 150
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "gccTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 40
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 3
        Me.gccTrnCode.Width = 150
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 40
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 4
        Me.gccFundCode.Width = 150
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "gccAgentCode"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 40
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 5
        Me.gccAgentCode.Width = 150
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 40
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 6
        Me.gccStockCode.Width = 150
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 40
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 7
        Me.gccTradeDate.Width = 150
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "gccValueDate"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 40
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 8
        Me.gccValueDate.Width = 150
        '
        'gccSettleDate
        '
        Me.gccSettleDate.Caption = "gccSettleDate"
        Me.gccSettleDate.FieldName = "SettleDate"
        Me.gccSettleDate.MinWidth = 40
        Me.gccSettleDate.Name = "gccSettleDate"
        Me.gccSettleDate.Visible = True
        Me.gccSettleDate.VisibleIndex = 9
        Me.gccSettleDate.Width = 150
        '
        'gccUnit
        '
        Me.gccUnit.Caption = "gccUnit"
        Me.gccUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnit.FieldName = "TranUnit"
        Me.gccUnit.MinWidth = 40
        Me.gccUnit.Name = "gccUnit"
        Me.gccUnit.Visible = True
        Me.gccUnit.VisibleIndex = 10
        Me.gccUnit.Width = 150
        '
        'gccValue
        '
        Me.gccValue.Caption = "gccValue"
        Me.gccValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccValue.FieldName = "NetProceed"
        Me.gccValue.MinWidth = 40
        Me.gccValue.Name = "gccValue"
        Me.gccValue.Visible = True
        Me.gccValue.VisibleIndex = 11
        Me.gccValue.Width = 150
        '
        'gccSwitchFee
        '
        Me.gccSwitchFee.Caption = "gccSwitchFee"
        Me.gccSwitchFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSwitchFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSwitchFee.FieldName = "SwitchFee"
        Me.gccSwitchFee.MinWidth = 40
        Me.gccSwitchFee.Name = "gccSwitchFee"
        Me.gccSwitchFee.Visible = True
        Me.gccSwitchFee.VisibleIndex = 12
        Me.gccSwitchFee.Width = 150
        '
        'gccUpfrontCharge
        '
        Me.gccUpfrontCharge.Caption = "gccUpfrontCharge"
        Me.gccUpfrontCharge.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUpfrontCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gccUpfrontCharge.MinWidth = 40
        Me.gccUpfrontCharge.Name = "gccUpfrontCharge"
        Me.gccUpfrontCharge.Visible = True
        Me.gccUpfrontCharge.VisibleIndex = 13
        Me.gccUpfrontCharge.Width = 150
        '
        'gccFullSwitch
        '
        Me.gccFullSwitch.Caption = "gccFullSwitch"
        Me.gccFullSwitch.FieldName = "FullRedemption"
        Me.gccFullSwitch.MinWidth = 40
        Me.gccFullSwitch.Name = "gccFullSwitch"
        Me.gccFullSwitch.Visible = True
        Me.gccFullSwitch.VisibleIndex = 14
        Me.gccFullSwitch.Width = 150
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Uploaded"
        Me.gccStatus.MinWidth = 40
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.Width = 150
        '
        'gccUTFGrpID
        '
        Me.gccUTFGrpID.Caption = "gccUTFGrpID"
        Me.gccUTFGrpID.FieldName = "qUTFGroupID"
        Me.gccUTFGrpID.MinWidth = 40
        Me.gccUTFGrpID.Name = "gccUTFGrpID"
        Me.gccUTFGrpID.Visible = True
        Me.gccUTFGrpID.VisibleIndex = 16
        Me.gccUTFGrpID.Width = 150
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 102)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1752, 1051)
        Me.SplitContainerControl1.SplitterPosition = 1025
        Me.SplitContainerControl1.TabIndex = 7
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.calcUpfChargeRate)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.btnReset)
        Me.GroupControl1.Controls.Add(Me.lblUpfCharge)
        Me.GroupControl1.Controls.Add(Me.LabelControl17)
        Me.GroupControl1.Controls.Add(Me.LabelControl12)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.ceSwitchAll)
        Me.GroupControl1.Controls.Add(Me.dtpSettleDateTo)
        Me.GroupControl1.Controls.Add(Me.lblSettleDateTo)
        Me.GroupControl1.Controls.Add(Me.dtpSettleDate)
        Me.GroupControl1.Controls.Add(Me.lblSettleDateFrom)
        Me.GroupControl1.Controls.Add(Me.dtpValueDateTo)
        Me.GroupControl1.Controls.Add(Me.lblValueDateTo)
        Me.GroupControl1.Controls.Add(Me.dtpAccDateTo)
        Me.GroupControl1.Controls.Add(Me.lblAccDateTo)
        Me.GroupControl1.Controls.Add(Me.CmbAgentCode)
        Me.GroupControl1.Controls.Add(Me.lblAgentCode)
        Me.GroupControl1.Controls.Add(Me.LblAvailableValue)
        Me.GroupControl1.Controls.Add(Me.LblAvailableUnit)
        Me.GroupControl1.Controls.Add(Me.CalcEditSwitchFee)
        Me.GroupControl1.Controls.Add(Me.lblSwitchingFee)
        Me.GroupControl1.Controls.Add(Me.CalcEditUnitTo)
        Me.GroupControl1.Controls.Add(Me.lblUnitTo)
        Me.GroupControl1.Controls.Add(Me.CalcEditValueFrom)
        Me.GroupControl1.Controls.Add(Me.lblValueFrom)
        Me.GroupControl1.Controls.Add(Me.CalcEditUnitFrom)
        Me.GroupControl1.Controls.Add(Me.lblUnitFrom)
        Me.GroupControl1.Controls.Add(Me.dtpValueDate)
        Me.GroupControl1.Controls.Add(Me.lblValueDateFrom)
        Me.GroupControl1.Controls.Add(Me.CmbStockTo)
        Me.GroupControl1.Controls.Add(Me.lblStockTo)
        Me.GroupControl1.Controls.Add(Me.CmbFundCode)
        Me.GroupControl1.Controls.Add(Me.lblFundCode)
        Me.GroupControl1.Controls.Add(Me.cmbStockFrom)
        Me.GroupControl1.Controls.Add(Me.lblStockFrom)
        Me.GroupControl1.Controls.Add(Me.dtpAccDate)
        Me.GroupControl1.Controls.Add(Me.lblAccDateFrom)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1025, 1051)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Fund Switch Details"
        '
        'lblUpfCharge
        '
        Me.lblUpfCharge.Location = New System.Drawing.Point(549, 673)
        Me.lblUpfCharge.Margin = New System.Windows.Forms.Padding(6)
        Me.lblUpfCharge.Name = "lblUpfCharge"
        Me.lblUpfCharge.Size = New System.Drawing.Size(122, 25)
        Me.lblUpfCharge.TabIndex = 105
        Me.lblUpfCharge.Text = "lblUpfCharge"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.Location = New System.Drawing.Point(792, 198)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(103, 25)
        Me.LabelControl17.TabIndex = 104
        Me.LabelControl17.Text = "Switch To"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(292, 198)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(6)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(131, 25)
        Me.LabelControl12.TabIndex = 103
        Me.LabelControl12.Text = "Switch From"
        '
        'ceSwitchAll
        '
        Me.ceSwitchAll.Location = New System.Drawing.Point(47, 451)
        Me.ceSwitchAll.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.ceSwitchAll.Name = "ceSwitchAll"
        Me.ceSwitchAll.Properties.Caption = "ceSwitchAll"
        Me.ceSwitchAll.Size = New System.Drawing.Size(218, 36)
        ToolTipTitleItem2.Text = "Without Cost?"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Uncheck - With Cost" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check - Without Cost"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.ceSwitchAll.SuperTip = SuperToolTip1
        Me.ceSwitchAll.TabIndex = 11
        '
        'dtpSettleDateTo
        '
        Me.dtpSettleDateTo.EditValue = Nothing
        Me.dtpSettleDateTo.EnterMoveNextControl = True
        Me.dtpSettleDateTo.Location = New System.Drawing.Point(715, 389)
        Me.dtpSettleDateTo.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpSettleDateTo.Name = "dtpSettleDateTo"
        Me.dtpSettleDateTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDateTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDateTo.Size = New System.Drawing.Size(252, 40)
        Me.dtpSettleDateTo.TabIndex = 10
        Me.dtpSettleDateTo.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'dtpSettleDate
        '
        Me.dtpSettleDate.EditValue = Nothing
        Me.dtpSettleDate.EnterMoveNextControl = True
        Me.dtpSettleDate.Location = New System.Drawing.Point(240, 389)
        Me.dtpSettleDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpSettleDate.Name = "dtpSettleDate"
        Me.dtpSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettleDate.Size = New System.Drawing.Size(252, 40)
        Me.dtpSettleDate.TabIndex = 9
        Me.dtpSettleDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'dtpValueDateTo
        '
        Me.dtpValueDateTo.EditValue = Nothing
        Me.dtpValueDateTo.EnterMoveNextControl = True
        Me.dtpValueDateTo.Location = New System.Drawing.Point(715, 337)
        Me.dtpValueDateTo.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpValueDateTo.Name = "dtpValueDateTo"
        Me.dtpValueDateTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDateTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDateTo.Size = New System.Drawing.Size(252, 40)
        Me.dtpValueDateTo.TabIndex = 8
        Me.dtpValueDateTo.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'dtpAccDateTo
        '
        Me.dtpAccDateTo.EditValue = Nothing
        Me.dtpAccDateTo.EnterMoveNextControl = True
        Me.dtpAccDateTo.Location = New System.Drawing.Point(715, 285)
        Me.dtpAccDateTo.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpAccDateTo.Name = "dtpAccDateTo"
        Me.dtpAccDateTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDateTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDateTo.Size = New System.Drawing.Size(252, 40)
        Me.dtpAccDateTo.TabIndex = 6
        Me.dtpAccDateTo.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Enabled = False
        Me.CmbAgentCode.Location = New System.Drawing.Point(461, 115)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(252, 40)
        Me.CmbAgentCode.TabIndex = 2
        '
        'CalcEditSwitchFee
        '
        Me.CalcEditSwitchFee.Location = New System.Drawing.Point(240, 666)
        Me.CalcEditSwitchFee.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcEditSwitchFee.Name = "CalcEditSwitchFee"
        Me.CalcEditSwitchFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditSwitchFee.Size = New System.Drawing.Size(256, 40)
        Me.CalcEditSwitchFee.TabIndex = 15
        '
        'lblSwitchingFee
        '
        Me.lblSwitchingFee.Location = New System.Drawing.Point(48, 673)
        Me.lblSwitchingFee.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSwitchingFee.Name = "lblSwitchingFee"
        Me.lblSwitchingFee.Size = New System.Drawing.Size(146, 25)
        Me.lblSwitchingFee.TabIndex = 45
        Me.lblSwitchingFee.Text = "lblSwitchingFee"
        '
        'CalcEditUnitTo
        '
        Me.CalcEditUnitTo.Location = New System.Drawing.Point(715, 497)
        Me.CalcEditUnitTo.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcEditUnitTo.Name = "CalcEditUnitTo"
        Me.CalcEditUnitTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitTo.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.CalcEditUnitTo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitTo.Size = New System.Drawing.Size(252, 40)
        Me.CalcEditUnitTo.TabIndex = 13
        '
        'lblUnitTo
        '
        Me.lblUnitTo.Location = New System.Drawing.Point(549, 505)
        Me.lblUnitTo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblUnitTo.Name = "lblUnitTo"
        Me.lblUnitTo.Size = New System.Drawing.Size(83, 25)
        Me.lblUnitTo.TabIndex = 43
        Me.lblUnitTo.Text = "lblUnitTo"
        '
        'CalcEditValueFrom
        '
        Me.CalcEditValueFrom.Location = New System.Drawing.Point(240, 584)
        Me.CalcEditValueFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcEditValueFrom.Name = "CalcEditValueFrom"
        Me.CalcEditValueFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditValueFrom.Size = New System.Drawing.Size(256, 40)
        Me.CalcEditValueFrom.TabIndex = 14
        '
        'lblValueFrom
        '
        Me.lblValueFrom.Location = New System.Drawing.Point(48, 591)
        Me.lblValueFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.lblValueFrom.Name = "lblValueFrom"
        Me.lblValueFrom.Size = New System.Drawing.Size(122, 25)
        Me.lblValueFrom.TabIndex = 41
        Me.lblValueFrom.Text = "lblValueFrom"
        '
        'CalcEditUnitFrom
        '
        Me.CalcEditUnitFrom.Location = New System.Drawing.Point(240, 497)
        Me.CalcEditUnitFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.CalcEditUnitFrom.Name = "CalcEditUnitFrom"
        Me.CalcEditUnitFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnitFrom.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.CalcEditUnitFrom.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnitFrom.Size = New System.Drawing.Size(256, 40)
        Me.CalcEditUnitFrom.TabIndex = 12
        '
        'lblUnitFrom
        '
        Me.lblUnitFrom.Location = New System.Drawing.Point(47, 505)
        Me.lblUnitFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.lblUnitFrom.Name = "lblUnitFrom"
        Me.lblUnitFrom.Size = New System.Drawing.Size(108, 25)
        Me.lblUnitFrom.TabIndex = 39
        Me.lblUnitFrom.Text = "lblUnitFrom"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.EnterMoveNextControl = True
        Me.dtpValueDate.Location = New System.Drawing.Point(240, 337)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(252, 40)
        Me.dtpValueDate.TabIndex = 7
        Me.dtpValueDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'lblValueDateFrom
        '
        Me.lblValueDateFrom.Location = New System.Drawing.Point(47, 344)
        Me.lblValueDateFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.lblValueDateFrom.Name = "lblValueDateFrom"
        Me.lblValueDateFrom.Size = New System.Drawing.Size(165, 25)
        Me.lblValueDateFrom.TabIndex = 37
        Me.lblValueDateFrom.Text = "lblValueDateFrom"
        '
        'CmbStockTo
        '
        Me.CmbStockTo.Location = New System.Drawing.Point(715, 238)
        Me.CmbStockTo.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbStockTo.Name = "CmbStockTo"
        Me.CmbStockTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockTo.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbStockTo.Properties.DropDownRows = 8
        Me.CmbStockTo.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStockTo.Properties.HotTrackItems = False
        Me.CmbStockTo.Properties.NullText = ""
        Me.CmbStockTo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockTo.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockTo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockTo.Size = New System.Drawing.Size(252, 40)
        Me.CmbStockTo.TabIndex = 4
        '
        'lblStockTo
        '
        Me.lblStockTo.Location = New System.Drawing.Point(549, 240)
        Me.lblStockTo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockTo.Name = "lblStockTo"
        Me.lblStockTo.Size = New System.Drawing.Size(95, 25)
        Me.lblStockTo.TabIndex = 35
        Me.lblStockTo.Text = "lblStockTo"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(461, 69)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(6)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(252, 40)
        Me.CmbFundCode.TabIndex = 1
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(297, 73)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(116, 25)
        Me.lblFundCode.TabIndex = 33
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbStockFrom
        '
        Me.cmbStockFrom.Location = New System.Drawing.Point(240, 235)
        Me.cmbStockFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbStockFrom.Name = "cmbStockFrom"
        Me.cmbStockFrom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockFrom.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cmbStockFrom.Properties.DropDownRows = 8
        Me.cmbStockFrom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockFrom.Properties.HotTrackItems = False
        Me.cmbStockFrom.Properties.NullText = ""
        Me.cmbStockFrom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockFrom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockFrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockFrom.Size = New System.Drawing.Size(252, 40)
        Me.cmbStockFrom.TabIndex = 3
        '
        'lblStockFrom
        '
        Me.lblStockFrom.Location = New System.Drawing.Point(47, 240)
        Me.lblStockFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockFrom.Name = "lblStockFrom"
        Me.lblStockFrom.Size = New System.Drawing.Size(120, 25)
        Me.lblStockFrom.TabIndex = 31
        Me.lblStockFrom.Text = "lblStockFrom"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(240, 285)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(252, 40)
        Me.dtpAccDate.TabIndex = 5
        Me.dtpAccDate.ToolTip = "All the Transaction greater than this date will be downloaded"
        '
        'lblAccDateFrom
        '
        Me.lblAccDateFrom.Location = New System.Drawing.Point(47, 292)
        Me.lblAccDateFrom.Margin = New System.Windows.Forms.Padding(6)
        Me.lblAccDateFrom.Name = "lblAccDateFrom"
        Me.lblAccDateFrom.Size = New System.Drawing.Size(146, 25)
        Me.lblAccDateFrom.TabIndex = 29
        Me.lblAccDateFrom.Text = "lblAccDateFrom"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1752, 102)
        Me.pHeader.TabIndex = 6
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(86, 2)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(113, 106)
        Me.PicHeader.TabIndex = 5
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(214, 54)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(239, 32)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "UTF Switch Entry Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(214, 8)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(225, 45)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "UTF Switch Entry"
        '
        'calcUpfChargeRate
        '
        Me.calcUpfChargeRate.Location = New System.Drawing.Point(715, 667)
        Me.calcUpfChargeRate.Margin = New System.Windows.Forms.Padding(6)
        Me.calcUpfChargeRate.Name = "calcUpfChargeRate"
        Me.calcUpfChargeRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcUpfChargeRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00%);0.00%"
        Me.calcUpfChargeRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcUpfChargeRate.Properties.MaskSettings.Set("mask", "p8")
        Me.calcUpfChargeRate.Size = New System.Drawing.Size(252, 40)
        ToolTipTitleItem1.Text = "Upfront Charge Rate"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Upfront Charge Rate"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem1)
        Me.calcUpfChargeRate.SuperTip = SuperToolTip3
        Me.calcUpfChargeRate.TabIndex = 138
        '
        'UcUTFFundSwitch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcUTFFundSwitch"
        Me.Size = New System.Drawing.Size(1752, 1153)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.ListBreachDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControlFundSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ceSwitchAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditSwitchFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditValueFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnitFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfChargeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListBreachDetails As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ceSwitchAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpSettleDateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettleDateTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettleDateFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDateTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDateTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAvailableValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAvailableUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControlFundSwitch As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundSwitch As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents CalcEditSwitchFee As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblSwitchingFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEditUnitTo As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblUnitTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEditValueFrom As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblValueFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcEditUnitFrom As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblUnitFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDateFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockTo As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockFrom As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDateFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUpfCharge As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccUTFTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSwitchFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpfrontCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFullSwitch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatusDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUTFGrpID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents calcUpfChargeRate As DevExpress.XtraEditors.CalcEdit
End Class
