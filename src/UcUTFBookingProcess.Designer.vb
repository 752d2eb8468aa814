<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFBookingProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFBookingProcess))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gvColUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbFundCoID = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCoID = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbUTFProcessGrp = New FendarenControls.FendarenLookUpEdit()
        Me.lblUTFProcessGrp = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblMode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.ListWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.LblMessage = New DevExpress.XtraEditors.GroupControl()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblBookingProcessScreen = New DevExpress.XtraEditors.LabelControl()
        Me.LblBookingProcess = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundPrefixMap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColErrDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBaseCommAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBankCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUpfrontRebate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblUnprocessed = New DevExpress.XtraEditors.LabelControl()
        Me.LblProceesed = New DevExpress.XtraEditors.LabelControl()
        Me.pProcess = New DevExpress.XtraEditors.PanelControl()
        Me.BtnProcess = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbUTFProcessGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LblMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LblMessage.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pProcess.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColUploaded
        '
        Me.gvColUploaded.Caption = "Status"
        Me.gvColUploaded.FieldName = "Uploaded"
        Me.gvColUploaded.MinWidth = 22
        Me.gvColUploaded.Name = "gvColUploaded"
        Me.gvColUploaded.Visible = True
        Me.gvColUploaded.VisibleIndex = 7
        Me.gvColUploaded.Width = 86
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmbFundCoID)
        Me.PanelControl2.Controls.Add(Me.lblFundCoID)
        Me.PanelControl2.Controls.Add(Me.LblFundCode)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.CmbUTFProcessGrp)
        Me.PanelControl2.Controls.Add(Me.lblUTFProcessGrp)
        Me.PanelControl2.Controls.Add(Me.CmbCycle)
        Me.PanelControl2.Controls.Add(Me.LblCycle)
        Me.PanelControl2.Controls.Add(Me.CmbTranMode)
        Me.PanelControl2.Controls.Add(Me.LblMode)
        Me.PanelControl2.Controls.Add(Me.cmbStockCode)
        Me.PanelControl2.Controls.Add(Me.LblStockCode)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.lblValueDate)
        Me.PanelControl2.Controls.Add(Me.dtpValueDate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1199, 129)
        Me.PanelControl2.TabIndex = 26
        '
        'cmbFundCoID
        '
        Me.cmbFundCoID.Location = New System.Drawing.Point(160, 97)
        Me.cmbFundCoID.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFundCoID.Name = "cmbFundCoID"
        Me.cmbFundCoID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCoID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCoID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCoID.Properties.DropDownRows = 8
        Me.cmbFundCoID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCoID.Properties.HotTrackItems = False
        Me.cmbFundCoID.Properties.NullText = ""
        Me.cmbFundCoID.Properties.PopupWidth = 407
        Me.cmbFundCoID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCoID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCoID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCoID.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Stock Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCoID.SuperTip = SuperToolTip1
        Me.cmbFundCoID.TabIndex = 4
        '
        'lblFundCoID
        '
        Me.lblFundCoID.Location = New System.Drawing.Point(44, 101)
        Me.lblFundCoID.Margin = New System.Windows.Forms.Padding(2)
        Me.lblFundCoID.Name = "lblFundCoID"
        Me.lblFundCoID.Size = New System.Drawing.Size(68, 16)
        Me.lblFundCoID.TabIndex = 25
        Me.lblFundCoID.Text = "lblFundCoID"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(416, 71)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(2)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 24
        Me.LblFundCode.Text = "LblFundCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(548, 69)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 407
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem2.Text = "Stock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select Stock Code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.SuperTip = SuperToolTip2
        Me.cmbFundCode.TabIndex = 7
        '
        'CmbUTFProcessGrp
        '
        Me.CmbUTFProcessGrp.Location = New System.Drawing.Point(548, 14)
        Me.CmbUTFProcessGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbUTFProcessGrp.Name = "CmbUTFProcessGrp"
        Me.CmbUTFProcessGrp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbUTFProcessGrp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUTFProcessGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbUTFProcessGrp.Properties.DropDownRows = 8
        Me.CmbUTFProcessGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbUTFProcessGrp.Properties.HotTrackItems = False
        Me.CmbUTFProcessGrp.Properties.NullText = ""
        Me.CmbUTFProcessGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbUTFProcessGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbUTFProcessGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUTFProcessGrp.Size = New System.Drawing.Size(149, 22)
        Me.CmbUTFProcessGrp.TabIndex = 5
        '
        'lblUTFProcessGrp
        '
        Me.lblUTFProcessGrp.Location = New System.Drawing.Point(416, 18)
        Me.lblUTFProcessGrp.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblUTFProcessGrp.Name = "lblUTFProcessGrp"
        Me.lblUTFProcessGrp.Size = New System.Drawing.Size(100, 16)
        Me.lblUTFProcessGrp.TabIndex = 21
        Me.lblUTFProcessGrp.Text = "lblUTFProcessGrp"
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(160, 42)
        Me.CmbCycle.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCycle.Properties.Items.AddRange(New Object() {"Cycle 1", "Cycle 2"})
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CmbCycle.Size = New System.Drawing.Size(149, 22)
        Me.CmbCycle.TabIndex = 2
        '
        'LblCycle
        '
        Me.LblCycle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblCycle.Location = New System.Drawing.Point(44, 46)
        Me.LblCycle.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(46, 16)
        Me.LblCycle.TabIndex = 20
        Me.LblCycle.Text = "LblCycle"
        '
        'CmbTranMode
        '
        Me.CmbTranMode.Location = New System.Drawing.Point(160, 14)
        Me.CmbTranMode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranMode.Properties.Items.AddRange(New Object() {"ALL", "Order", "Transfer", "Switch"})
        Me.CmbTranMode.Size = New System.Drawing.Size(149, 22)
        Me.CmbTranMode.TabIndex = 1
        '
        'LblMode
        '
        Me.LblMode.Location = New System.Drawing.Point(44, 18)
        Me.LblMode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(47, 16)
        Me.LblMode.TabIndex = 17
        Me.LblMode.Text = "LblMode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(548, 42)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 407
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Stock Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbStockCode.SuperTip = SuperToolTip3
        Me.cmbStockCode.TabIndex = 6
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(416, 46)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(2)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 16
        Me.LblStockCode.Text = "LblStockCode"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnRefresh)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(1064, 2)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(133, 125)
        Me.PanelControl3.TabIndex = 5
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(0, 55)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(133, 70)
        ToolTipTitleItem4.Text = "Refresh"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to Refresh the Listing"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnRefresh.SuperTip = SuperToolTip4
        Me.btnRefresh.TabIndex = 8
        Me.btnRefresh.Text = "BtnRefresh"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(44, 73)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(71, 16)
        Me.lblValueDate.TabIndex = 3
        Me.lblValueDate.Text = "lblValueDate"
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(160, 69)
        Me.dtpValueDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(149, 22)
        ToolTipTitleItem5.Text = "Value Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter Value Date"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpValueDate.SuperTip = SuperToolTip5
        Me.dtpValueDate.TabIndex = 3
        '
        'ListWarning
        '
        Me.ListWarning.Appearance.Options.UseTextOptions = True
        Me.ListWarning.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListWarning.Location = New System.Drawing.Point(2, 28)
        Me.ListWarning.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.ListWarning.Name = "ListWarning"
        Me.ListWarning.Size = New System.Drawing.Size(366, 594)
        Me.ListWarning.TabIndex = 1
        '
        'LblMessage
        '
        Me.LblMessage.Controls.Add(Me.ListWarning)
        Me.LblMessage.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblMessage.Location = New System.Drawing.Point(1199, 65)
        Me.LblMessage.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(370, 624)
        Me.LblMessage.TabIndex = 27
        Me.LblMessage.Text = "LblMessage"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblBookingProcessScreen)
        Me.pHeader.Controls.Add(Me.LblBookingProcess)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1569, 65)
        Me.pHeader.TabIndex = 24
        '
        'LblBookingProcessScreen
        '
        Me.LblBookingProcessScreen.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBookingProcessScreen.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblBookingProcessScreen.Appearance.Options.UseFont = True
        Me.LblBookingProcessScreen.Appearance.Options.UseForeColor = True
        Me.LblBookingProcessScreen.Location = New System.Drawing.Point(21, 34)
        Me.LblBookingProcessScreen.Margin = New System.Windows.Forms.Padding(2)
        Me.LblBookingProcessScreen.Name = "LblBookingProcessScreen"
        Me.LblBookingProcessScreen.Size = New System.Drawing.Size(153, 20)
        Me.LblBookingProcessScreen.TabIndex = 1
        Me.LblBookingProcessScreen.Text = "LblBookingProcessScreen"
        '
        'LblBookingProcess
        '
        Me.LblBookingProcess.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBookingProcess.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblBookingProcess.Appearance.Options.UseFont = True
        Me.LblBookingProcess.Appearance.Options.UseForeColor = True
        Me.LblBookingProcess.Location = New System.Drawing.Point(21, 2)
        Me.LblBookingProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.LblBookingProcess.Name = "LblBookingProcess"
        Me.LblBookingProcess.Size = New System.Drawing.Size(156, 28)
        Me.LblBookingProcess.TabIndex = 0
        Me.LblBookingProcess.Text = "LblBookingProcess"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 194)
        Me.Grid_Data.MainView = Me.GridView
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1199, 425)
        Me.Grid_Data.TabIndex = 28
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColUTFTrnID, Me.gvColStockCode, Me.gvColStockName, Me.gvColTrnCode, Me.gvColFundCode, Me.gccFundPrefixMap, Me.gccFundName, Me.gvColUploaded, Me.gvColErrDesc, Me.gvColTranUnit, Me.gvColPrice, Me.gvColTradeDate, Me.gvColValueDate, Me.gvColAgentCode, Me.gvColProceed, Me.gvColUpfrontCharge, Me.gvColBaseCommAmt, Me.gvColBankCharges, Me.gvColUpfrontRebate, Me.gvColGSTAmount, Me.gvColNetProceed, Me.gvColNetInvAmt})
        Me.GridView.DetailHeight = 431
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightCyan
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.gvColUploaded
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "U"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView.GridControl = Me.Grid_Data
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", Me.gvColTranUnit, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", Me.gvColProceed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", Me.gvColUpfrontCharge, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BaseCommAmt", Me.gvColBaseCommAmt, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", Me.gvColBankCharges, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", Me.gvColUpfrontRebate, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", Me.gvColNetProceed, "{0:n}")})
        Me.GridView.LevelIndent = 0
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.PreviewIndent = 0
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColUTFTrnID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColUTFTrnID
        '
        Me.gvColUTFTrnID.Caption = "UTF Tran ID"
        Me.gvColUTFTrnID.FieldName = "qUTFTrnID"
        Me.gvColUTFTrnID.MinWidth = 22
        Me.gvColUTFTrnID.Name = "gvColUTFTrnID"
        Me.gvColUTFTrnID.Visible = True
        Me.gvColUTFTrnID.VisibleIndex = 0
        Me.gvColUTFTrnID.Width = 86
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 22
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 86
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "Stock Name"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.MinWidth = 24
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 2
        Me.gvColStockName.Width = 94
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "Transaction Code"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.MinWidth = 22
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 3
        Me.gvColTrnCode.Width = 86
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 22
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 4
        Me.gvColFundCode.Width = 86
        '
        'gccFundPrefixMap
        '
        Me.gccFundPrefixMap.Caption = "Alt. Account Code"
        Me.gccFundPrefixMap.FieldName = "FundPrefixMap"
        Me.gccFundPrefixMap.MinWidth = 24
        Me.gccFundPrefixMap.Name = "gccFundPrefixMap"
        Me.gccFundPrefixMap.Visible = True
        Me.gccFundPrefixMap.VisibleIndex = 5
        Me.gccFundPrefixMap.Width = 93
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 24
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 6
        Me.gccFundName.Width = 93
        '
        'gvColErrDesc
        '
        Me.gvColErrDesc.Caption = "Error Description"
        Me.gvColErrDesc.FieldName = "ErrDesc"
        Me.gvColErrDesc.MinWidth = 24
        Me.gvColErrDesc.Name = "gvColErrDesc"
        Me.gvColErrDesc.Visible = True
        Me.gvColErrDesc.VisibleIndex = 8
        Me.gvColErrDesc.Width = 87
        '
        'gvColTranUnit
        '
        Me.gvColTranUnit.Caption = "Units"
        Me.gvColTranUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTranUnit.FieldName = "TranUnit"
        Me.gvColTranUnit.MinWidth = 22
        Me.gvColTranUnit.Name = "gvColTranUnit"
        Me.gvColTranUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TranUnit", "{0:n}")})
        Me.gvColTranUnit.Visible = True
        Me.gvColTranUnit.VisibleIndex = 9
        Me.gvColTranUnit.Width = 86
        '
        'gvColPrice
        '
        Me.gvColPrice.Caption = "Price"
        Me.gvColPrice.DisplayFormat.FormatString = "N6"
        Me.gvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPrice.FieldName = "TranPrice"
        Me.gvColPrice.MinWidth = 22
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 10
        Me.gvColPrice.Width = 86
        '
        'gvColProceed
        '
        Me.gvColProceed.Caption = "Gross Proceed"
        Me.gvColProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColProceed.FieldName = "GrossProceed"
        Me.gvColProceed.MinWidth = 22
        Me.gvColProceed.Name = "gvColProceed"
        Me.gvColProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GrossProceed", "{0:n}")})
        Me.gvColProceed.Visible = True
        Me.gvColProceed.VisibleIndex = 14
        Me.gvColProceed.Width = 86
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "Trade Date"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvColTradeDate.MinWidth = 22
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 11
        Me.gvColTradeDate.Width = 86
        '
        'gvColValueDate
        '
        Me.gvColValueDate.Caption = "Value Date"
        Me.gvColValueDate.FieldName = "ValueDate"
        Me.gvColValueDate.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvColValueDate.MinWidth = 22
        Me.gvColValueDate.Name = "gvColValueDate"
        Me.gvColValueDate.Visible = True
        Me.gvColValueDate.VisibleIndex = 12
        Me.gvColValueDate.Width = 86
        '
        'gvColAgentCode
        '
        Me.gvColAgentCode.Caption = "Agent Code"
        Me.gvColAgentCode.FieldName = "qAgentCode"
        Me.gvColAgentCode.MinWidth = 22
        Me.gvColAgentCode.Name = "gvColAgentCode"
        Me.gvColAgentCode.Visible = True
        Me.gvColAgentCode.VisibleIndex = 13
        Me.gvColAgentCode.Width = 86
        '
        'gvColUpfrontCharge
        '
        Me.gvColUpfrontCharge.Caption = "UPFr Charge Amount"
        Me.gvColUpfrontCharge.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gvColUpfrontCharge.MinWidth = 22
        Me.gvColUpfrontCharge.Name = "gvColUpfrontCharge"
        Me.gvColUpfrontCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontCharge", "{0:n}")})
        Me.gvColUpfrontCharge.Visible = True
        Me.gvColUpfrontCharge.VisibleIndex = 15
        Me.gvColUpfrontCharge.Width = 86
        '
        'gvColBaseCommAmt
        '
        Me.gvColBaseCommAmt.Caption = "Base Commission Amount"
        Me.gvColBaseCommAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBaseCommAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBaseCommAmt.FieldName = "BaseCommAmt"
        Me.gvColBaseCommAmt.MinWidth = 22
        Me.gvColBaseCommAmt.Name = "gvColBaseCommAmt"
        Me.gvColBaseCommAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BaseCommAmt", "{0:n}")})
        Me.gvColBaseCommAmt.Visible = True
        Me.gvColBaseCommAmt.VisibleIndex = 16
        Me.gvColBaseCommAmt.Width = 86
        '
        'gvColBankCharges
        '
        Me.gvColBankCharges.Caption = "Bank Charges"
        Me.gvColBankCharges.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBankCharges.FieldName = "BankCharges"
        Me.gvColBankCharges.MinWidth = 22
        Me.gvColBankCharges.Name = "gvColBankCharges"
        Me.gvColBankCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BankCharges", "{0:n}")})
        Me.gvColBankCharges.Visible = True
        Me.gvColBankCharges.VisibleIndex = 17
        Me.gvColBankCharges.Width = 86
        '
        'gvColUpfrontRebate
        '
        Me.gvColUpfrontRebate.Caption = "Upfront Rebate"
        Me.gvColUpfrontRebate.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUpfrontRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUpfrontRebate.FieldName = "UpfrontRebate"
        Me.gvColUpfrontRebate.MinWidth = 22
        Me.gvColUpfrontRebate.Name = "gvColUpfrontRebate"
        Me.gvColUpfrontRebate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UpfrontRebate", "{0:n}")})
        Me.gvColUpfrontRebate.Visible = True
        Me.gvColUpfrontRebate.VisibleIndex = 18
        Me.gvColUpfrontRebate.Width = 86
        '
        'gvColGSTAmount
        '
        Me.gvColGSTAmount.Caption = "Tax Amount"
        Me.gvColGSTAmount.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGSTAmount.FieldName = "GSTAmount"
        Me.gvColGSTAmount.MinWidth = 25
        Me.gvColGSTAmount.Name = "gvColGSTAmount"
        Me.gvColGSTAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GSTAmount", "{0:n}")})
        Me.gvColGSTAmount.Visible = True
        Me.gvColGSTAmount.VisibleIndex = 19
        Me.gvColGSTAmount.Width = 87
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.MinWidth = 22
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n}")})
        Me.gvColNetProceed.Width = 86
        '
        'gvColNetInvAmt
        '
        Me.gvColNetInvAmt.Caption = "Net Inv. Amount"
        Me.gvColNetInvAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetInvAmt.FieldName = "NetInvAmt"
        Me.gvColNetInvAmt.MinWidth = 25
        Me.gvColNetInvAmt.Name = "gvColNetInvAmt"
        Me.gvColNetInvAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetInvAmt", "{0:n}")})
        Me.gvColNetInvAmt.Visible = True
        Me.gvColNetInvAmt.VisibleIndex = 20
        Me.gvColNetInvAmt.Width = 94
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblUnprocessed)
        Me.PanelControl1.Controls.Add(Me.LblProceesed)
        Me.PanelControl1.Controls.Add(Me.pProcess)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 619)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1199, 70)
        Me.PanelControl1.TabIndex = 29
        '
        'LblUnprocessed
        '
        Me.LblUnprocessed.Location = New System.Drawing.Point(58, 12)
        Me.LblUnprocessed.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LblUnprocessed.Name = "LblUnprocessed"
        Me.LblUnprocessed.Size = New System.Drawing.Size(73, 16)
        Me.LblUnprocessed.TabIndex = 4
        Me.LblUnprocessed.Text = "Unprocessed"
        '
        'LblProceesed
        '
        Me.LblProceesed.Location = New System.Drawing.Point(58, 36)
        Me.LblProceesed.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LblProceesed.Name = "LblProceesed"
        Me.LblProceesed.Size = New System.Drawing.Size(58, 16)
        Me.LblProceesed.TabIndex = 3
        Me.LblProceesed.Text = "Processed"
        '
        'pProcess
        '
        Me.pProcess.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pProcess.Controls.Add(Me.BtnProcess)
        Me.pProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.pProcess.Location = New System.Drawing.Point(999, 2)
        Me.pProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.pProcess.Name = "pProcess"
        Me.pProcess.Size = New System.Drawing.Size(198, 66)
        Me.pProcess.TabIndex = 2
        '
        'BtnProcess
        '
        Me.BtnProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnProcess.ImageOptions.Image = My.Resources.Resources.Fendaren_Process
        Me.BtnProcess.Location = New System.Drawing.Point(65, 0)
        Me.BtnProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(133, 66)
        ToolTipTitleItem6.Text = "Process"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to run the Booking Process"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.BtnProcess.SuperTip = SuperToolTip6
        Me.BtnProcess.TabIndex = 5
        Me.BtnProcess.Text = "BtnProcess"
        '
        'UcUTFBookingProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Name = "UcUTFBookingProcess"
        Me.Size = New System.Drawing.Size(1569, 689)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbUTFProcessGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LblMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LblMessage.ResumeLayout(False)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.pProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pProcess.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ListWarning As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LblMessage As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblBookingProcessScreen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblBookingProcess As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColUTFTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundPrefixMap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUploaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUpfrontCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBaseCommAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBankCharges As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUpfrontRebate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblUnprocessed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblProceesed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pProcess As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbUTFProcessGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblUTFProcessGrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColErrDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblFundCoID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCoID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetInvAmt As DevExpress.XtraGrid.Columns.GridColumn

End Class
