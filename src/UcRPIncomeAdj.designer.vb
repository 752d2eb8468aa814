Partial Class UcRPIncomeAdj
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPIncomeAdj))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SettFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTranDate = New DevExpress.XtraEditors.DateEdit()
        Me.gcTranList = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Filter = New DevExpress.XtraEditors.GroupControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelection = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.chkAutoAdjust = New DevExpress.XtraEditors.CheckEdit()
        Me.lblSplit = New DevExpress.XtraEditors.LabelControl()
        Me.btnSplit = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpRevDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFCIncPur = New DevExpress.XtraEditors.LabelControl()
        Me.lblSCIncPur = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCIncPur = New DevExpress.XtraEditors.TextEdit()
        Me.txtSCIncPur = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveSett = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelSett = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCummFV = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDividendTax = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrossDividend = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTaxExemp = New DevExpress.XtraEditors.TextEdit()
        Me.chkAccDate = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtDiff = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCTaxAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCOtherCharges = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCTaxExempGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCTaxGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFCGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtExchangeRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCTaxAmount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCOtherCharges = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCTaxExempGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCTaxGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCGrossProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTranID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.pHeader = New DevExpress.XtraEditors.PanelControl()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.Holding = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTranDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTranDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTranList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Filter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Filter.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.chkAutoAdjust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCIncPur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCIncPur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtCummFV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDividendTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrossDividend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxExemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCTaxAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCOtherCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCTaxExempGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCTaxGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFCGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExchangeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCTaxAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCOtherCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCTaxExempGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCTaxGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCGrossProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTranID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'SettFlag
        '
        Me.SettFlag.Caption = "SettFlag"
        Me.SettFlag.FieldName = "SettFlag"
        Me.SettFlag.MinWidth = 23
        Me.SettFlag.Name = "SettFlag"
        Me.SettFlag.Width = 87
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CmbProductType)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.dtpTranDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(371, 110)
        Me.GroupControl1.TabIndex = 40
        Me.GroupControl1.Text = "GroupControl1"
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(127, 66)
        Me.CmbProductType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(175, 22)
        Me.CmbProductType.TabIndex = 26
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(29, 70)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl3.TabIndex = 22
        Me.LabelControl3.Text = "LabelControl3"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(29, 38)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "LabelControl1"
        '
        'dtpTranDate
        '
        Me.dtpTranDate.EditValue = Nothing
        Me.dtpTranDate.Location = New System.Drawing.Point(127, 34)
        Me.dtpTranDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTranDate.Name = "dtpTranDate"
        Me.dtpTranDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTranDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTranDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTranDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTranDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpTranDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpTranDate.Size = New System.Drawing.Size(146, 22)
        Me.dtpTranDate.TabIndex = 1
        '
        'gcTranList
        '
        Me.gcTranList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTranList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTranList.Location = New System.Drawing.Point(0, 114)
        Me.gcTranList.MainView = Me.GridView1
        Me.gcTranList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTranList.Name = "gcTranList"
        Me.gcTranList.Size = New System.Drawing.Size(1284, 295)
        Me.gcTranList.TabIndex = 41
        Me.gcTranList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TranID, Me.FundCode, Me.StockCode, Me.TranCode, Me.TradeDate, Me.AccDate, Me.Holding, Me.SCGrossProceed, Me.SCNetProceed, Me.SettFlag})
        Me.GridView1.DetailHeight = 431
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.Pink
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.SettFlag
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = 1
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3})
        Me.GridView1.GridControl = Me.gcTranList
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'TranID
        '
        Me.TranID.Caption = "TranID"
        Me.TranID.FieldName = "qEventTrxID"
        Me.TranID.MinWidth = 23
        Me.TranID.Name = "TranID"
        Me.TranID.Visible = True
        Me.TranID.VisibleIndex = 0
        Me.TranID.Width = 87
        '
        'FundCode
        '
        Me.FundCode.Caption = "FundCode"
        Me.FundCode.FieldName = "qFundCode"
        Me.FundCode.MinWidth = 23
        Me.FundCode.Name = "FundCode"
        Me.FundCode.Visible = True
        Me.FundCode.VisibleIndex = 1
        Me.FundCode.Width = 87
        '
        'StockCode
        '
        Me.StockCode.Caption = "StockCode"
        Me.StockCode.FieldName = "qStockCode"
        Me.StockCode.MinWidth = 23
        Me.StockCode.Name = "StockCode"
        Me.StockCode.Visible = True
        Me.StockCode.VisibleIndex = 2
        Me.StockCode.Width = 87
        '
        'TranCode
        '
        Me.TranCode.Caption = "TranCode"
        Me.TranCode.FieldName = "qTrnCode"
        Me.TranCode.MinWidth = 23
        Me.TranCode.Name = "TranCode"
        Me.TranCode.Visible = True
        Me.TranCode.VisibleIndex = 3
        Me.TranCode.Width = 87
        '
        'TradeDate
        '
        Me.TradeDate.Caption = "TradeDate"
        Me.TradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TradeDate.FieldName = "TradeDate"
        Me.TradeDate.MinWidth = 23
        Me.TradeDate.Name = "TradeDate"
        Me.TradeDate.Visible = True
        Me.TradeDate.VisibleIndex = 4
        Me.TradeDate.Width = 87
        '
        'AccDate
        '
        Me.AccDate.Caption = "AccDate"
        Me.AccDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.AccDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.AccDate.FieldName = "AccDate"
        Me.AccDate.MinWidth = 23
        Me.AccDate.Name = "AccDate"
        Me.AccDate.Visible = True
        Me.AccDate.VisibleIndex = 5
        Me.AccDate.Width = 87
        '
        'SCGrossProceed
        '
        Me.SCGrossProceed.Caption = "SCGrossProceed"
        Me.SCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.SCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SCGrossProceed.FieldName = "SCGrossProceed"
        Me.SCGrossProceed.MinWidth = 23
        Me.SCGrossProceed.Name = "SCGrossProceed"
        Me.SCGrossProceed.Visible = True
        Me.SCGrossProceed.VisibleIndex = 7
        Me.SCGrossProceed.Width = 87
        '
        'SCNetProceed
        '
        Me.SCNetProceed.Caption = "SCNetProceed"
        Me.SCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.SCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SCNetProceed.FieldName = "SCNetProceed"
        Me.SCNetProceed.MinWidth = 23
        Me.SCNetProceed.Name = "SCNetProceed"
        Me.SCNetProceed.Visible = True
        Me.SCNetProceed.VisibleIndex = 8
        Me.SCNetProceed.Width = 87
        '
        'Filter
        '
        Me.Filter.Controls.Add(Me.btnClear)
        Me.Filter.Controls.Add(Me.cmbStockCode)
        Me.Filter.Controls.Add(Me.cmbFundCode)
        Me.Filter.Controls.Add(Me.LabelControl9)
        Me.Filter.Controls.Add(Me.LabelControl10)
        Me.Filter.Controls.Add(Me.lblSelection)
        Me.Filter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Filter.Location = New System.Drawing.Point(373, 2)
        Me.Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Filter.Name = "Filter"
        Me.Filter.Size = New System.Drawing.Size(909, 110)
        Me.Filter.TabIndex = 42
        Me.Filter.Text = "Filter"
        '
        'btnClear
        '
        Me.btnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Appearance.Options.UseFont = True
        Me.btnClear.Appearance.Options.UseForeColor = True
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClear.Location = New System.Drawing.Point(358, 30)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(91, 69)
        Me.btnClear.TabIndex = 64
        Me.btnClear.Text = "btnClear"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(141, 66)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(204, 22)
        Me.cmbStockCode.TabIndex = 33
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(141, 36)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(204, 22)
        Me.cmbFundCode.TabIndex = 32
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(21, 39)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl9.TabIndex = 26
        Me.LabelControl9.Text = "LabelControl9"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(21, 70)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl10.TabIndex = 24
        Me.LabelControl10.Text = "LabelControl10"
        '
        'lblSelection
        '
        Me.lblSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelection.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelection.Appearance.Options.UseFont = True
        Me.lblSelection.Appearance.Options.UseForeColor = True
        Me.lblSelection.Location = New System.Drawing.Point(264, 39)
        Me.lblSelection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(0, 17)
        Me.lblSelection.TabIndex = 23
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.chkAutoAdjust)
        Me.GroupControl2.Controls.Add(Me.lblSplit)
        Me.GroupControl2.Controls.Add(Me.btnSplit)
        Me.GroupControl2.Controls.Add(Me.dtpRevDate)
        Me.GroupControl2.Controls.Add(Me.LabelControl27)
        Me.GroupControl2.Controls.Add(Me.lblFCIncPur)
        Me.GroupControl2.Controls.Add(Me.lblSCIncPur)
        Me.GroupControl2.Controls.Add(Me.txtFCIncPur)
        Me.GroupControl2.Controls.Add(Me.txtSCIncPur)
        Me.GroupControl2.Controls.Add(Me.PanelControl2)
        Me.GroupControl2.Controls.Add(Me.PanelControl1)
        Me.GroupControl2.Controls.Add(Me.chkAccDate)
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.dtpAccDate)
        Me.GroupControl2.Controls.Add(Me.txtDiff)
        Me.GroupControl2.Controls.Add(Me.LabelControl20)
        Me.GroupControl2.Controls.Add(Me.txtFCTaxAmount)
        Me.GroupControl2.Controls.Add(Me.LabelControl19)
        Me.GroupControl2.Controls.Add(Me.txtFCOtherCharges)
        Me.GroupControl2.Controls.Add(Me.LabelControl18)
        Me.GroupControl2.Controls.Add(Me.txtFCTaxExempGrossProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl17)
        Me.GroupControl2.Controls.Add(Me.txtFCTaxGrossProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl16)
        Me.GroupControl2.Controls.Add(Me.txtFCNetProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.txtFCGrossProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl14)
        Me.GroupControl2.Controls.Add(Me.txtExchangeRate)
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.txtSCTaxAmount)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.txtSCOtherCharges)
        Me.GroupControl2.Controls.Add(Me.LabelControl11)
        Me.GroupControl2.Controls.Add(Me.txtSCTaxExempGrossProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtSCTaxGrossProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtSCNetProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtSCGrossProceed)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtTranID)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1280, 325)
        Me.GroupControl2.TabIndex = 43
        Me.GroupControl2.Text = "GroupControl2"
        '
        'chkAutoAdjust
        '
        Me.chkAutoAdjust.Location = New System.Drawing.Point(1147, 185)
        Me.chkAutoAdjust.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAutoAdjust.Name = "chkAutoAdjust"
        Me.chkAutoAdjust.Properties.Caption = "Auto Adjust Value"
        Me.chkAutoAdjust.Size = New System.Drawing.Size(129, 21)
        ToolTipItem1.Text = "Check to Auto Adjust the value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Uncheck to Manual Adjust the value, you will h" &
    "ave your own risk to manual adjust"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.chkAutoAdjust.SuperTip = SuperToolTip1
        Me.chkAutoAdjust.TabIndex = 64
        '
        'lblSplit
        '
        Me.lblSplit.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblSplit.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplit.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSplit.Appearance.Options.UseBackColor = True
        Me.lblSplit.Appearance.Options.UseFont = True
        Me.lblSplit.Appearance.Options.UseForeColor = True
        Me.lblSplit.Location = New System.Drawing.Point(1158, 36)
        Me.lblSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSplit.Name = "lblSplit"
        Me.lblSplit.Size = New System.Drawing.Size(157, 29)
        Me.lblSplit.TabIndex = 63
        Me.lblSplit.Text = "LabelControl26"
        '
        'btnSplit
        '
        Me.btnSplit.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnSplit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSplit.Appearance.Options.UseFont = True
        Me.btnSplit.Appearance.Options.UseForeColor = True
        Me.btnSplit.ImageOptions.Image = CType(resources.GetObject("btnSplit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSplit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSplit.Location = New System.Drawing.Point(1147, 75)
        Me.btnSplit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(127, 102)
        Me.btnSplit.TabIndex = 62
        Me.btnSplit.Text = "btnSplit"
        '
        'dtpRevDate
        '
        Me.dtpRevDate.EditValue = Nothing
        Me.dtpRevDate.Enabled = False
        Me.dtpRevDate.Location = New System.Drawing.Point(871, 80)
        Me.dtpRevDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpRevDate.Name = "dtpRevDate"
        Me.dtpRevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpRevDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpRevDate.Size = New System.Drawing.Size(117, 22)
        Me.dtpRevDate.TabIndex = 35
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(772, 85)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl27.TabIndex = 61
        Me.LabelControl27.Text = "LabelControl27"
        '
        'lblFCIncPur
        '
        Me.lblFCIncPur.Location = New System.Drawing.Point(435, 208)
        Me.lblFCIncPur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFCIncPur.Name = "lblFCIncPur"
        Me.lblFCIncPur.Size = New System.Drawing.Size(64, 16)
        Me.lblFCIncPur.TabIndex = 60
        Me.lblFCIncPur.Text = "lblFCIncPur"
        '
        'lblSCIncPur
        '
        Me.lblSCIncPur.Location = New System.Drawing.Point(96, 208)
        Me.lblSCIncPur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSCIncPur.Name = "lblSCIncPur"
        Me.lblSCIncPur.Size = New System.Drawing.Size(65, 16)
        Me.lblSCIncPur.TabIndex = 59
        Me.lblSCIncPur.Text = "lblSCIncPur"
        '
        'txtFCIncPur
        '
        Me.txtFCIncPur.Location = New System.Drawing.Point(633, 204)
        Me.txtFCIncPur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCIncPur.Name = "txtFCIncPur"
        Me.txtFCIncPur.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCIncPur.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCIncPur.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCIncPur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCIncPur.Properties.Mask.EditMask = "n2"
        Me.txtFCIncPur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCIncPur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCIncPur.Size = New System.Drawing.Size(117, 22)
        Me.txtFCIncPur.TabIndex = 58
        '
        'txtSCIncPur
        '
        Me.txtSCIncPur.Location = New System.Drawing.Point(296, 204)
        Me.txtSCIncPur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCIncPur.Name = "txtSCIncPur"
        Me.txtSCIncPur.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCIncPur.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCIncPur.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCIncPur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCIncPur.Properties.Mask.EditMask = "n2"
        Me.txtSCIncPur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCIncPur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCIncPur.Size = New System.Drawing.Size(117, 22)
        Me.txtSCIncPur.TabIndex = 57
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.txtRemarks)
        Me.PanelControl2.Controls.Add(Me.lblRemarks)
        Me.PanelControl2.Controls.Add(Me.btnSaveSett)
        Me.PanelControl2.Controls.Add(Me.btnCancelSett)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 249)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1276, 74)
        Me.PanelControl2.TabIndex = 56
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(294, 2)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRemarks.Properties.Appearance.Options.UseBackColor = True
        Me.txtRemarks.ShowToolTips = False
        Me.txtRemarks.Size = New System.Drawing.Size(454, 22)
        Me.txtRemarks.TabIndex = 38
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(93, 6)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(63, 16)
        Me.lblRemarks.TabIndex = 37
        Me.lblRemarks.Text = "lblRemarks"
        '
        'btnSaveSett
        '
        Me.btnSaveSett.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveSett.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveSett.ImageOptions.Image = CType(resources.GetObject("btnSaveSett.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSaveSett.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSaveSett.Location = New System.Drawing.Point(1040, 2)
        Me.btnSaveSett.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveSett.Name = "btnSaveSett"
        Me.btnSaveSett.Size = New System.Drawing.Size(117, 70)
        Me.btnSaveSett.TabIndex = 37
        Me.btnSaveSett.Text = "btnSaveSett"
        '
        'btnCancelSett
        '
        Me.btnCancelSett.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancelSett.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancelSett.Appearance.Options.UseForeColor = True
        Me.btnCancelSett.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancelSett.ImageOptions.Image = CType(resources.GetObject("btnCancelSett.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancelSett.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCancelSett.Location = New System.Drawing.Point(1157, 2)
        Me.btnCancelSett.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelSett.Name = "btnCancelSett"
        Me.btnCancelSett.Size = New System.Drawing.Size(117, 70)
        Me.btnCancelSett.TabIndex = 36
        Me.btnCancelSett.Text = "btnCancelSett"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.txtCummFV)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl25)
        Me.PanelControl1.Controls.Add(Me.txtDividendTax)
        Me.PanelControl1.Controls.Add(Me.txtGrossDividend)
        Me.PanelControl1.Controls.Add(Me.LabelControl23)
        Me.PanelControl1.Controls.Add(Me.LabelControl24)
        Me.PanelControl1.Controls.Add(Me.txtTaxExemp)
        Me.PanelControl1.Location = New System.Drawing.Point(764, 123)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(331, 108)
        Me.PanelControl1.TabIndex = 43
        '
        'txtCummFV
        '
        Me.txtCummFV.Location = New System.Drawing.Point(208, 76)
        Me.txtCummFV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCummFV.Name = "txtCummFV"
        Me.txtCummFV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCummFV.Properties.Appearance.Options.UseBackColor = True
        Me.txtCummFV.Size = New System.Drawing.Size(117, 22)
        Me.txtCummFV.TabIndex = 46
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(8, 80)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl2.TabIndex = 43
        Me.LabelControl2.Text = "LabelControl2"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(8, 10)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl25.TabIndex = 37
        Me.LabelControl25.Text = "LabelControl25"
        '
        'txtDividendTax
        '
        Me.txtDividendTax.Location = New System.Drawing.Point(208, 53)
        Me.txtDividendTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDividendTax.Name = "txtDividendTax"
        Me.txtDividendTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDividendTax.Properties.Appearance.Options.UseBackColor = True
        Me.txtDividendTax.Size = New System.Drawing.Size(117, 22)
        Me.txtDividendTax.TabIndex = 44
        '
        'txtGrossDividend
        '
        Me.txtGrossDividend.Location = New System.Drawing.Point(208, 6)
        Me.txtGrossDividend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGrossDividend.Name = "txtGrossDividend"
        Me.txtGrossDividend.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtGrossDividend.Properties.Appearance.Options.UseBackColor = True
        Me.txtGrossDividend.Size = New System.Drawing.Size(117, 22)
        Me.txtGrossDividend.TabIndex = 40
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(8, 57)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl23.TabIndex = 41
        Me.LabelControl23.Text = "LabelControl23"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(8, 33)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl24.TabIndex = 39
        Me.LabelControl24.Text = "LabelControl24"
        '
        'txtTaxExemp
        '
        Me.txtTaxExemp.Location = New System.Drawing.Point(208, 30)
        Me.txtTaxExemp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTaxExemp.Name = "txtTaxExemp"
        Me.txtTaxExemp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTaxExemp.Properties.Appearance.Options.UseBackColor = True
        Me.txtTaxExemp.Size = New System.Drawing.Size(117, 22)
        Me.txtTaxExemp.TabIndex = 42
        '
        'chkAccDate
        '
        Me.chkAccDate.Location = New System.Drawing.Point(995, 55)
        Me.chkAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAccDate.Name = "chkAccDate"
        Me.chkAccDate.Properties.Caption = "Change date?"
        Me.chkAccDate.Size = New System.Drawing.Size(100, 21)
        ToolTipItem2.Text = "Check it, if the date incorrect."
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.chkAccDate.SuperTip = SuperToolTip2
        Me.chkAccDate.TabIndex = 32
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(772, 59)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl21.TabIndex = 30
        Me.LabelControl21.Text = "LabelControl21"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Enabled = False
        Me.dtpAccDate.Location = New System.Drawing.Point(871, 55)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpAccDate.Size = New System.Drawing.Size(117, 22)
        Me.dtpAccDate.TabIndex = 31
        '
        'txtDiff
        '
        Me.txtDiff.Location = New System.Drawing.Point(871, 32)
        Me.txtDiff.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDiff.Name = "txtDiff"
        Me.txtDiff.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDiff.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txtDiff.Properties.Appearance.Options.UseBackColor = True
        Me.txtDiff.Properties.Appearance.Options.UseForeColor = True
        Me.txtDiff.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtDiff.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDiff.Properties.Mask.EditMask = "n2"
        Me.txtDiff.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDiff.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDiff.Size = New System.Drawing.Size(117, 22)
        Me.txtDiff.TabIndex = 29
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(772, 36)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl20.TabIndex = 28
        Me.LabelControl20.Text = "LabelControl20"
        '
        'txtFCTaxAmount
        '
        Me.txtFCTaxAmount.Location = New System.Drawing.Point(633, 172)
        Me.txtFCTaxAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCTaxAmount.Name = "txtFCTaxAmount"
        Me.txtFCTaxAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCTaxAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCTaxAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCTaxAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCTaxAmount.Properties.Mask.EditMask = "n2"
        Me.txtFCTaxAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCTaxAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCTaxAmount.Size = New System.Drawing.Size(117, 22)
        Me.txtFCTaxAmount.TabIndex = 27
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(435, 176)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl19.TabIndex = 26
        Me.LabelControl19.Text = "LabelControl19"
        '
        'txtFCOtherCharges
        '
        Me.txtFCOtherCharges.Location = New System.Drawing.Point(633, 149)
        Me.txtFCOtherCharges.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCOtherCharges.Name = "txtFCOtherCharges"
        Me.txtFCOtherCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCOtherCharges.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCOtherCharges.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCOtherCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCOtherCharges.Properties.Mask.EditMask = "n2"
        Me.txtFCOtherCharges.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCOtherCharges.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCOtherCharges.Size = New System.Drawing.Size(117, 22)
        Me.txtFCOtherCharges.TabIndex = 25
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(435, 153)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl18.TabIndex = 24
        Me.LabelControl18.Text = "LabelControl18"
        '
        'txtFCTaxExempGrossProceed
        '
        Me.txtFCTaxExempGrossProceed.Location = New System.Drawing.Point(633, 126)
        Me.txtFCTaxExempGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCTaxExempGrossProceed.Name = "txtFCTaxExempGrossProceed"
        Me.txtFCTaxExempGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCTaxExempGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCTaxExempGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCTaxExempGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCTaxExempGrossProceed.Properties.Mask.EditMask = "n2"
        Me.txtFCTaxExempGrossProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCTaxExempGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCTaxExempGrossProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtFCTaxExempGrossProceed.TabIndex = 23
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(435, 129)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl17.TabIndex = 22
        Me.LabelControl17.Text = "LabelControl17"
        '
        'txtFCTaxGrossProceed
        '
        Me.txtFCTaxGrossProceed.Location = New System.Drawing.Point(633, 102)
        Me.txtFCTaxGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCTaxGrossProceed.Name = "txtFCTaxGrossProceed"
        Me.txtFCTaxGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCTaxGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCTaxGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCTaxGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCTaxGrossProceed.Properties.Mask.EditMask = "n2"
        Me.txtFCTaxGrossProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCTaxGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCTaxGrossProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtFCTaxGrossProceed.TabIndex = 21
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(435, 106)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl16.TabIndex = 20
        Me.LabelControl16.Text = "LabelControl16"
        '
        'txtFCNetProceed
        '
        Me.txtFCNetProceed.Location = New System.Drawing.Point(633, 79)
        Me.txtFCNetProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCNetProceed.Name = "txtFCNetProceed"
        Me.txtFCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCNetProceed.Properties.Mask.EditMask = "n2"
        Me.txtFCNetProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCNetProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtFCNetProceed.TabIndex = 19
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(435, 82)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl15.TabIndex = 18
        Me.LabelControl15.Text = "LabelControl15"
        '
        'txtFCGrossProceed
        '
        Me.txtFCGrossProceed.Location = New System.Drawing.Point(633, 55)
        Me.txtFCGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFCGrossProceed.Name = "txtFCGrossProceed"
        Me.txtFCGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFCGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtFCGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtFCGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFCGrossProceed.Properties.Mask.EditMask = "n2"
        Me.txtFCGrossProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFCGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFCGrossProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtFCGrossProceed.TabIndex = 17
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(435, 59)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl14.TabIndex = 16
        Me.LabelControl14.Text = "LabelControl14"
        '
        'txtExchangeRate
        '
        Me.txtExchangeRate.Location = New System.Drawing.Point(633, 32)
        Me.txtExchangeRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtExchangeRate.Name = "txtExchangeRate"
        Me.txtExchangeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExchangeRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtExchangeRate.Size = New System.Drawing.Size(117, 22)
        Me.txtExchangeRate.TabIndex = 15
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(435, 36)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl13.TabIndex = 14
        Me.LabelControl13.Text = "LabelControl13"
        '
        'txtSCTaxAmount
        '
        Me.txtSCTaxAmount.Location = New System.Drawing.Point(296, 172)
        Me.txtSCTaxAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCTaxAmount.Name = "txtSCTaxAmount"
        Me.txtSCTaxAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCTaxAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCTaxAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCTaxAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCTaxAmount.Properties.Mask.EditMask = "n2"
        Me.txtSCTaxAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCTaxAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCTaxAmount.Size = New System.Drawing.Size(117, 22)
        Me.txtSCTaxAmount.TabIndex = 13
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(96, 176)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl12.TabIndex = 12
        Me.LabelControl12.Text = "LabelControl12"
        '
        'txtSCOtherCharges
        '
        Me.txtSCOtherCharges.Location = New System.Drawing.Point(296, 149)
        Me.txtSCOtherCharges.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCOtherCharges.Name = "txtSCOtherCharges"
        Me.txtSCOtherCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCOtherCharges.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCOtherCharges.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCOtherCharges.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCOtherCharges.Properties.Mask.EditMask = "n2"
        Me.txtSCOtherCharges.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCOtherCharges.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCOtherCharges.Size = New System.Drawing.Size(117, 22)
        Me.txtSCOtherCharges.TabIndex = 11
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(96, 153)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "LabelControl11"
        '
        'txtSCTaxExempGrossProceed
        '
        Me.txtSCTaxExempGrossProceed.Location = New System.Drawing.Point(296, 126)
        Me.txtSCTaxExempGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCTaxExempGrossProceed.Name = "txtSCTaxExempGrossProceed"
        Me.txtSCTaxExempGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCTaxExempGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCTaxExempGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCTaxExempGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCTaxExempGrossProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCTaxExempGrossProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCTaxExempGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCTaxExempGrossProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtSCTaxExempGrossProceed.TabIndex = 9
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(96, 129)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "LabelControl8"
        '
        'txtSCTaxGrossProceed
        '
        Me.txtSCTaxGrossProceed.Location = New System.Drawing.Point(296, 102)
        Me.txtSCTaxGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCTaxGrossProceed.Name = "txtSCTaxGrossProceed"
        Me.txtSCTaxGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCTaxGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCTaxGrossProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCTaxGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCTaxGrossProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCTaxGrossProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCTaxGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCTaxGrossProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtSCTaxGrossProceed.TabIndex = 7
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(96, 106)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Text = "LabelControl7"
        '
        'txtSCNetProceed
        '
        Me.txtSCNetProceed.Location = New System.Drawing.Point(296, 79)
        Me.txtSCNetProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCNetProceed.Name = "txtSCNetProceed"
        Me.txtSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCNetProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCNetProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCNetProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtSCNetProceed.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(96, 82)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "LabelControl6"
        '
        'txtSCGrossProceed
        '
        Me.txtSCGrossProceed.Location = New System.Drawing.Point(296, 55)
        Me.txtSCGrossProceed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSCGrossProceed.Name = "txtSCGrossProceed"
        Me.txtSCGrossProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCGrossProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCGrossProceed.Properties.DisplayFormat.FormatString = "{0:n2}"
        Me.txtSCGrossProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSCGrossProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCGrossProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCGrossProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCGrossProceed.Size = New System.Drawing.Size(117, 22)
        Me.txtSCGrossProceed.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(96, 59)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl5.TabIndex = 2
        Me.LabelControl5.Text = "LabelControl5"
        '
        'txtTranID
        '
        Me.txtTranID.Location = New System.Drawing.Point(296, 32)
        Me.txtTranID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTranID.Name = "txtTranID"
        Me.txtTranID.Properties.Appearance.BackColor = System.Drawing.Color.PeachPuff
        Me.txtTranID.Properties.Appearance.Options.UseBackColor = True
        Me.txtTranID.Size = New System.Drawing.Size(117, 22)
        Me.txtTranID.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(96, 36)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "LabelControl4"
        '
        'pHeader
        '
        Me.pHeader.Controls.Add(Me.Filter)
        Me.pHeader.Controls.Add(Me.GroupControl1)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1284, 114)
        Me.pHeader.TabIndex = 44
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.GroupControl2)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 409)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(1284, 329)
        Me.pFooter.TabIndex = 45
        '
        'Holding
        '
        Me.Holding.Caption = "Holding"
        Me.Holding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.Holding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Holding.FieldName = "CummFV"
        Me.Holding.MinWidth = 25
        Me.Holding.Name = "Holding"
        Me.Holding.Visible = True
        Me.Holding.VisibleIndex = 6
        Me.Holding.Width = 94
        '
        'UcRPIncomeAdj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcTranList)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPIncomeAdj"
        Me.Size = New System.Drawing.Size(1284, 738)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTranDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTranDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTranList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Filter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filter.ResumeLayout(False)
        Me.Filter.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.chkAutoAdjust.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCIncPur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCIncPur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtCummFV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDividendTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrossDividend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxExemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCTaxAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCOtherCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCTaxExempGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCTaxGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFCGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExchangeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCTaxAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCOtherCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCTaxExempGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCTaxGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCGrossProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTranID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
