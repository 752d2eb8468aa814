<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCheckTran
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition8 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue19 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue20 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue21 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue25 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCheckTran))
        Me.gcNAVCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcperc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcHoldCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIncVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLstAvailVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.lblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpLstValDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblLastValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.BtnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageNAVChange = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcYNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTMVNCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcYMVNCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPreAcq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTCapital = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTRealizedGain = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcT9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTCF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPageTrnMV = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMarketPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPageHoldingChg = New DevExpress.XtraTab.XtraTabPage()
        Me.GridHolding = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcNFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBFUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBFCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPageValCheck = New DevExpress.XtraTab.XtraTabPage()
        Me.GridValChk = New DevExpress.XtraGrid.GridControl()
        Me.gvValChk = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCycleNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblValChkRemark = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPageCorpEvtCheck = New DevExpress.XtraTab.XtraTabPage()
        Me.GridCorpEvtCheck = New DevExpress.XtraGrid.GridControl()
        Me.GvCorpEvt = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMsg = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLstValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLstValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPageNAVChange.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageTrnMV.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageHoldingChg.SuspendLayout()
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageValCheck.SuspendLayout()
        CType(Me.GridValChk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvValChk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraTabPageCorpEvtCheck.SuspendLayout()
        CType(Me.GridCorpEvtCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcNAVCheck
        '
        Me.gcNAVCheck.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcNAVCheck.Caption = "NAV Check"
        Me.gcNAVCheck.DisplayFormat.FormatString = "n2"
        Me.gcNAVCheck.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcNAVCheck.FieldName = "NAVCheck"
        Me.gcNAVCheck.Name = "gcNAVCheck"
        Me.gcNAVCheck.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.gcNAVCheck.Visible = True
        Me.gcNAVCheck.VisibleIndex = 1
        '
        'gcperc
        '
        Me.gcperc.Caption = "Percentage"
        Me.gcperc.DisplayFormat.FormatString = "p"
        Me.gcperc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcperc.FieldName = "perc"
        Me.gcperc.Name = "gcperc"
        Me.gcperc.Visible = True
        Me.gcperc.VisibleIndex = 0
        '
        'gcHoldCheck
        '
        Me.gcHoldCheck.Caption = "C4 Check"
        Me.gcHoldCheck.DisplayFormat.FormatString = "n2"
        Me.gcHoldCheck.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcHoldCheck.FieldName = "Check"
        Me.gcHoldCheck.Name = "gcHoldCheck"
        Me.gcHoldCheck.Visible = True
        Me.gcHoldCheck.VisibleIndex = 1
        '
        'gccIncVal
        '
        Me.gccIncVal.Caption = "gccIncVal"
        Me.gccIncVal.FieldName = "IncRecCnt"
        Me.gccIncVal.Name = "gccIncVal"
        Me.gccIncVal.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccIncVal.Visible = True
        Me.gccIncVal.VisibleIndex = 2
        '
        'gccLstAvailVal
        '
        Me.gccLstAvailVal.Caption = "gccLstAvailVal"
        Me.gccLstAvailVal.FieldName = "LstValRecCnt"
        Me.gccLstAvailVal.Name = "gccLstAvailVal"
        Me.gccLstAvailVal.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLstAvailVal.Visible = True
        Me.gccLstAvailVal.VisibleIndex = 3
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1190, 741)
        Me.SplitContainer1.SplitterDistance = 110
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 14
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CmbCycle)
        Me.Panel1.Controls.Add(Me.lblCycle)
        Me.Panel1.Controls.Add(Me.DateEditValDate)
        Me.Panel1.Controls.Add(Me.dtpLstValDate)
        Me.Panel1.Controls.Add(Me.lblLastValueDate)
        Me.Panel1.Controls.Add(Me.BtnGenerate)
        Me.Panel1.Controls.Add(Me.lblValueDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1190, 110)
        Me.Panel1.TabIndex = 16
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(133, 80)
        Me.CmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCycle.Properties.DropDownRows = 8
        Me.CmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCycle.Properties.HotTrackItems = False
        Me.CmbCycle.Properties.NullText = ""
        Me.CmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCycle.Size = New System.Drawing.Size(122, 22)
        Me.CmbCycle.TabIndex = 2
        '
        'lblCycle
        '
        Me.lblCycle.Location = New System.Drawing.Point(29, 84)
        Me.lblCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCycle.Name = "lblCycle"
        Me.lblCycle.Size = New System.Drawing.Size(43, 16)
        Me.lblCycle.TabIndex = 42
        Me.lblCycle.Text = "lblCycle"
        '
        'DateEditValDate
        '
        Me.DateEditValDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.DateEditValDate.Location = New System.Drawing.Point(133, 47)
        Me.DateEditValDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditValDate.Name = "DateEditValDate"
        Me.DateEditValDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.DateEditValDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DateEditValDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.DateEditValDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DateEditValDate.Properties.Mask.BeepOnError = True
        Me.DateEditValDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.DateEditValDate.Size = New System.Drawing.Size(122, 22)
        ToolTipTitleItem9.Text = "Trade Date"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select the Trade Date"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.DateEditValDate.SuperTip = SuperToolTip9
        Me.DateEditValDate.TabIndex = 1
        '
        'dtpLstValDate
        '
        Me.dtpLstValDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpLstValDate.Location = New System.Drawing.Point(133, 15)
        Me.dtpLstValDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpLstValDate.Name = "dtpLstValDate"
        Me.dtpLstValDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpLstValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLstValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLstValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLstValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLstValDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpLstValDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpLstValDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpLstValDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpLstValDate.Properties.Mask.BeepOnError = True
        Me.dtpLstValDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.dtpLstValDate.Size = New System.Drawing.Size(122, 22)
        ToolTipTitleItem10.Text = "Trade Date"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Please select the Trade Date"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.dtpLstValDate.SuperTip = SuperToolTip10
        Me.dtpLstValDate.TabIndex = 0
        '
        'lblLastValueDate
        '
        Me.lblLastValueDate.Location = New System.Drawing.Point(29, 18)
        Me.lblLastValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblLastValueDate.Name = "lblLastValueDate"
        Me.lblLastValueDate.Size = New System.Drawing.Size(94, 16)
        Me.lblLastValueDate.TabIndex = 41
        Me.lblLastValueDate.Text = "lblLastValueDate"
        '
        'BtnGenerate
        '
        Me.BtnGenerate.ImageOptions.Image = My.Resources.Resources.Generate
        Me.BtnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnGenerate.Location = New System.Drawing.Point(278, 15)
        Me.BtnGenerate.LookAndFeel.SkinName = "Money Twins"
        Me.BtnGenerate.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(104, 68)
        Me.BtnGenerate.TabIndex = 3
        Me.BtnGenerate.Text = "Generate"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(29, 50)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(71, 16)
        Me.lblValueDate.TabIndex = 15
        Me.lblValueDate.Text = "lblValueDate"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.Options.UseForeColor = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPageNAVChange
        Me.XtraTabControl1.Size = New System.Drawing.Size(1190, 626)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageNAVChange, Me.XtraTabPageTrnMV, Me.XtraTabPageHoldingChg, Me.XtraTabPageValCheck, Me.XtraTabPageCorpEvtCheck})
        '
        'XtraTabPageNAVChange
        '
        Me.XtraTabPageNAVChange.Controls.Add(Me.GridControl2)
        Me.XtraTabPageNAVChange.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.XtraTabPageNAVChange.Name = "XtraTabPageNAVChange"
        Me.XtraTabPageNAVChange.Size = New System.Drawing.Size(1188, 598)
        Me.XtraTabPageNAVChange.Text = "XtraTabPageNAVChange"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView3
        Me.GridControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(1188, 598)
        Me.GridControl2.TabIndex = 4
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.GridView3.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcFundCode, Me.gcNAVCheck, Me.gcTNAV, Me.gcYNAV, Me.gcTMVNCost, Me.gcYMVNCost, Me.gcPreAcq, Me.gcTCapital, Me.gcTRealizedGain, Me.gcTExpenses, Me.gcT9, Me.gcTCF})
        StyleFormatCondition5.Appearance.BackColor = System.Drawing.Color.LightGray
        StyleFormatCondition5.Appearance.BackColor2 = System.Drawing.Color.Transparent
        StyleFormatCondition5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition5.Appearance.Options.UseBackColor = True
        StyleFormatCondition5.Appearance.Options.UseFont = True
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.Column = Me.gcNAVCheck
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition5.Value1 = "0"
        Me.GridView3.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition5})
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsBehavior.ReadOnly = True
        '
        'gcFundCode
        '
        Me.gcFundCode.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcFundCode.AppearanceCell.Options.UseForeColor = True
        Me.gcFundCode.Caption = "Fund Code"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 0
        '
        'gcTNAV
        '
        Me.gcTNAV.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcTNAV.AppearanceCell.Options.UseForeColor = True
        Me.gcTNAV.Caption = "T. NAV"
        Me.gcTNAV.DisplayFormat.FormatString = "n2"
        Me.gcTNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTNAV.FieldName = "NAV"
        Me.gcTNAV.Name = "gcTNAV"
        Me.gcTNAV.Visible = True
        Me.gcTNAV.VisibleIndex = 2
        '
        'gcYNAV
        '
        Me.gcYNAV.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcYNAV.AppearanceCell.Options.UseForeColor = True
        Me.gcYNAV.Caption = "Y. NAV"
        Me.gcYNAV.DisplayFormat.FormatString = "n2"
        Me.gcYNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcYNAV.FieldName = "YNAV"
        Me.gcYNAV.Name = "gcYNAV"
        Me.gcYNAV.Visible = True
        Me.gcYNAV.VisibleIndex = 3
        '
        'gcTMVNCost
        '
        Me.gcTMVNCost.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcTMVNCost.AppearanceCell.Options.UseForeColor = True
        Me.gcTMVNCost.Caption = "T. MV & Cost"
        Me.gcTMVNCost.DisplayFormat.FormatString = "n2"
        Me.gcTMVNCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTMVNCost.FieldName = "TMVNCost"
        Me.gcTMVNCost.Name = "gcTMVNCost"
        Me.gcTMVNCost.Visible = True
        Me.gcTMVNCost.VisibleIndex = 4
        '
        'gcYMVNCost
        '
        Me.gcYMVNCost.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcYMVNCost.AppearanceCell.Options.UseForeColor = True
        Me.gcYMVNCost.Caption = "Y. MV & Cost"
        Me.gcYMVNCost.DisplayFormat.FormatString = "n2"
        Me.gcYMVNCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcYMVNCost.FieldName = "YMVNCost"
        Me.gcYMVNCost.Name = "gcYMVNCost"
        Me.gcYMVNCost.Visible = True
        Me.gcYMVNCost.VisibleIndex = 5
        '
        'gcPreAcq
        '
        Me.gcPreAcq.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcPreAcq.AppearanceCell.Options.UseForeColor = True
        Me.gcPreAcq.Caption = "Pre Acq"
        Me.gcPreAcq.DisplayFormat.FormatString = "n2"
        Me.gcPreAcq.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcPreAcq.FieldName = "PreAcq"
        Me.gcPreAcq.Name = "gcPreAcq"
        Me.gcPreAcq.Visible = True
        Me.gcPreAcq.VisibleIndex = 8
        '
        'gcTCapital
        '
        Me.gcTCapital.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcTCapital.AppearanceCell.Options.UseForeColor = True
        Me.gcTCapital.Caption = "T. Capital"
        Me.gcTCapital.DisplayFormat.FormatString = "n2"
        Me.gcTCapital.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTCapital.FieldName = "TCapital"
        Me.gcTCapital.Name = "gcTCapital"
        Me.gcTCapital.Visible = True
        Me.gcTCapital.VisibleIndex = 6
        '
        'gcTRealizedGain
        '
        Me.gcTRealizedGain.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcTRealizedGain.AppearanceCell.Options.UseForeColor = True
        Me.gcTRealizedGain.Caption = "T. Realized Gain"
        Me.gcTRealizedGain.DisplayFormat.FormatString = "n2"
        Me.gcTRealizedGain.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTRealizedGain.FieldName = "TRealGain"
        Me.gcTRealizedGain.Name = "gcTRealizedGain"
        Me.gcTRealizedGain.Visible = True
        Me.gcTRealizedGain.VisibleIndex = 7
        '
        'gcTExpenses
        '
        Me.gcTExpenses.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcTExpenses.AppearanceCell.Options.UseForeColor = True
        Me.gcTExpenses.Caption = "T. Expenses"
        Me.gcTExpenses.DisplayFormat.FormatString = "n2"
        Me.gcTExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTExpenses.FieldName = "TExpenses"
        Me.gcTExpenses.Name = "gcTExpenses"
        Me.gcTExpenses.Visible = True
        Me.gcTExpenses.VisibleIndex = 9
        '
        'gcT9
        '
        Me.gcT9.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcT9.AppearanceCell.Options.UseForeColor = True
        Me.gcT9.Caption = "T9"
        Me.gcT9.DisplayFormat.FormatString = "n2"
        Me.gcT9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcT9.FieldName = "T9"
        Me.gcT9.Name = "gcT9"
        Me.gcT9.Visible = True
        Me.gcT9.VisibleIndex = 10
        '
        'gcTCF
        '
        Me.gcTCF.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gcTCF.AppearanceCell.Options.UseForeColor = True
        Me.gcTCF.Caption = "T. Cash Flag"
        Me.gcTCF.DisplayFormat.FormatString = "n2"
        Me.gcTCF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTCF.FieldName = "TCF"
        Me.gcTCF.Name = "gcTCF"
        Me.gcTCF.Visible = True
        Me.gcTCF.VisibleIndex = 11
        '
        'XtraTabPageTrnMV
        '
        Me.XtraTabPageTrnMV.Controls.Add(Me.GridControl1)
        Me.XtraTabPageTrnMV.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.XtraTabPageTrnMV.Name = "XtraTabPageTrnMV"
        Me.XtraTabPageTrnMV.Size = New System.Drawing.Size(1188, 612)
        Me.XtraTabPageTrnMV.Text = "XtraTabPageTrnMV"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1188, 612)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcperc, Me.gcEventTrxID, Me.gcSCNetProceed, Me.gcTrnCode, Me.gcProductType, Me.gcSettCurrency, Me.gcTradeDate, Me.gcAccDate, Me.gcTranPrice, Me.gcStockCode, Me.gcvFundCode, Me.gcUnitFaceValue, Me.gcMarketPrice, Me.gcMarketValue, Me.gcRemarks})
        StyleFormatCondition6.Appearance.BackColor = System.Drawing.Color.LightGray
        StyleFormatCondition6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition6.Appearance.Options.UseBackColor = True
        StyleFormatCondition6.Appearance.Options.UseFont = True
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.Column = Me.gcperc
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition6.Value1 = "0"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition6})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gcEventTrxID
        '
        Me.gcEventTrxID.Caption = "Tran. ID"
        Me.gcEventTrxID.FieldName = "qEventTrxID"
        Me.gcEventTrxID.Name = "gcEventTrxID"
        Me.gcEventTrxID.Visible = True
        Me.gcEventTrxID.VisibleIndex = 1
        '
        'gcSCNetProceed
        '
        Me.gcSCNetProceed.Caption = "SC Net Proceed"
        Me.gcSCNetProceed.DisplayFormat.FormatString = "n2"
        Me.gcSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSCNetProceed.FieldName = "SCNetProceed"
        Me.gcSCNetProceed.Name = "gcSCNetProceed"
        Me.gcSCNetProceed.Visible = True
        Me.gcSCNetProceed.VisibleIndex = 2
        '
        'gcTrnCode
        '
        Me.gcTrnCode.Caption = "Trn. Code"
        Me.gcTrnCode.FieldName = "qTrnCode"
        Me.gcTrnCode.Name = "gcTrnCode"
        Me.gcTrnCode.Visible = True
        Me.gcTrnCode.VisibleIndex = 3
        '
        'gcProductType
        '
        Me.gcProductType.Caption = "Prod. Type"
        Me.gcProductType.FieldName = "qProductType"
        Me.gcProductType.Name = "gcProductType"
        Me.gcProductType.Visible = True
        Me.gcProductType.VisibleIndex = 4
        '
        'gcSettCurrency
        '
        Me.gcSettCurrency.Caption = "Sett. Curr."
        Me.gcSettCurrency.FieldName = "SettCurrency"
        Me.gcSettCurrency.Name = "gcSettCurrency"
        Me.gcSettCurrency.Visible = True
        Me.gcSettCurrency.VisibleIndex = 5
        '
        'gcTradeDate
        '
        Me.gcTradeDate.Caption = "Trade Date"
        Me.gcTradeDate.DisplayFormat.FormatString = "d"
        Me.gcTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 7
        '
        'gcAccDate
        '
        Me.gcAccDate.Caption = "Acc. Date"
        Me.gcAccDate.DisplayFormat.FormatString = "d"
        Me.gcAccDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAccDate.FieldName = "AccDate"
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 8
        '
        'gcTranPrice
        '
        Me.gcTranPrice.Caption = "Tran Price"
        Me.gcTranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTranPrice.FieldName = "TranPrice"
        Me.gcTranPrice.Name = "gcTranPrice"
        Me.gcTranPrice.Visible = True
        Me.gcTranPrice.VisibleIndex = 9
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "Stock Code"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 10
        '
        'gcvFundCode
        '
        Me.gcvFundCode.Caption = "Fund Code"
        Me.gcvFundCode.FieldName = "qFundCode"
        Me.gcvFundCode.Name = "gcvFundCode"
        Me.gcvFundCode.Visible = True
        Me.gcvFundCode.VisibleIndex = 11
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.Caption = "Unit Face Value"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "n2"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 12
        '
        'gcMarketPrice
        '
        Me.gcMarketPrice.Caption = "Market  Price"
        Me.gcMarketPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcMarketPrice.FieldName = "Marketprice"
        Me.gcMarketPrice.Name = "gcMarketPrice"
        Me.gcMarketPrice.Visible = True
        Me.gcMarketPrice.VisibleIndex = 13
        '
        'gcMarketValue
        '
        Me.gcMarketValue.Caption = "Market Value"
        Me.gcMarketValue.DisplayFormat.FormatString = "n2"
        Me.gcMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcMarketValue.FieldName = "Marketvalue"
        Me.gcMarketValue.Name = "gcMarketValue"
        Me.gcMarketValue.Visible = True
        Me.gcMarketValue.VisibleIndex = 14
        '
        'gcRemarks
        '
        Me.gcRemarks.Caption = "Remarks"
        Me.gcRemarks.FieldName = "Remarks"
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.Visible = True
        Me.gcRemarks.VisibleIndex = 6
        '
        'XtraTabPageHoldingChg
        '
        Me.XtraTabPageHoldingChg.Controls.Add(Me.GridHolding)
        Me.XtraTabPageHoldingChg.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.XtraTabPageHoldingChg.Name = "XtraTabPageHoldingChg"
        Me.XtraTabPageHoldingChg.Size = New System.Drawing.Size(1188, 612)
        Me.XtraTabPageHoldingChg.Text = "XtraTabPageHoldingChg"
        '
        'GridHolding
        '
        Me.GridHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHolding.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridHolding.Location = New System.Drawing.Point(0, 0)
        Me.GridHolding.MainView = Me.GridView2
        Me.GridHolding.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridHolding.Name = "GridHolding"
        Me.GridHolding.Size = New System.Drawing.Size(1188, 612)
        Me.GridHolding.TabIndex = 10
        Me.GridHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcNFundCode, Me.gcBFUFV, Me.gcNUnitFaceValue, Me.gcTrnUFV, Me.gcBFCost, Me.gcCurCost, Me.gcTranCost, Me.gcHoldCheck})
        StyleFormatCondition8.Appearance.BackColor = System.Drawing.Color.LightGray
        StyleFormatCondition8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        StyleFormatCondition8.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition8.Appearance.Options.UseBackColor = True
        StyleFormatCondition8.Appearance.Options.UseFont = True
        StyleFormatCondition8.Appearance.Options.UseForeColor = True
        StyleFormatCondition8.Column = Me.gcHoldCheck
        StyleFormatCondition8.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition8.Value1 = "0"
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition8})
        Me.GridView2.GridControl = Me.GridHolding
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsBehavior.ReadOnly = True
        '
        'gcNFundCode
        '
        Me.gcNFundCode.Caption = "Fund Code"
        Me.gcNFundCode.FieldName = "FundCode"
        Me.gcNFundCode.Name = "gcNFundCode"
        Me.gcNFundCode.OptionsColumn.ReadOnly = True
        Me.gcNFundCode.Visible = True
        Me.gcNFundCode.VisibleIndex = 0
        '
        'gcBFUFV
        '
        Me.gcBFUFV.Caption = "BF UFV"
        Me.gcBFUFV.DisplayFormat.FormatString = "n2"
        Me.gcBFUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcBFUFV.FieldName = "BFUnitFaceValue"
        Me.gcBFUFV.Name = "gcBFUFV"
        Me.gcBFUFV.Visible = True
        Me.gcBFUFV.VisibleIndex = 2
        '
        'gcNUnitFaceValue
        '
        Me.gcNUnitFaceValue.Caption = "Unit Face Value"
        Me.gcNUnitFaceValue.DisplayFormat.FormatString = "n2"
        Me.gcNUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcNUnitFaceValue.FieldName = "CurUnitFaceValue"
        Me.gcNUnitFaceValue.Name = "gcNUnitFaceValue"
        Me.gcNUnitFaceValue.Visible = True
        Me.gcNUnitFaceValue.VisibleIndex = 3
        '
        'gcTrnUFV
        '
        Me.gcTrnUFV.Caption = "Tran. Unit Face Value"
        Me.gcTrnUFV.DisplayFormat.FormatString = "n2"
        Me.gcTrnUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTrnUFV.FieldName = "TranUnitFaceValue"
        Me.gcTrnUFV.Name = "gcTrnUFV"
        Me.gcTrnUFV.Visible = True
        Me.gcTrnUFV.VisibleIndex = 4
        '
        'gcBFCost
        '
        Me.gcBFCost.Caption = "BF Cost"
        Me.gcBFCost.DisplayFormat.FormatString = "n2"
        Me.gcBFCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcBFCost.FieldName = "BFCost"
        Me.gcBFCost.Name = "gcBFCost"
        Me.gcBFCost.Visible = True
        Me.gcBFCost.VisibleIndex = 5
        '
        'gcCurCost
        '
        Me.gcCurCost.Caption = "Cost"
        Me.gcCurCost.DisplayFormat.FormatString = "n2"
        Me.gcCurCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCurCost.FieldName = "CurCost"
        Me.gcCurCost.Name = "gcCurCost"
        Me.gcCurCost.Visible = True
        Me.gcCurCost.VisibleIndex = 6
        '
        'gcTranCost
        '
        Me.gcTranCost.Caption = "Tran. Cost"
        Me.gcTranCost.DisplayFormat.FormatString = "n2"
        Me.gcTranCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcTranCost.FieldName = "TranCost"
        Me.gcTranCost.Name = "gcTranCost"
        Me.gcTranCost.Visible = True
        Me.gcTranCost.VisibleIndex = 7
        '
        'XtraTabPageValCheck
        '
        Me.XtraTabPageValCheck.Controls.Add(Me.GridValChk)
        Me.XtraTabPageValCheck.Controls.Add(Me.PanelControl1)
        Me.XtraTabPageValCheck.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.XtraTabPageValCheck.Name = "XtraTabPageValCheck"
        Me.XtraTabPageValCheck.Size = New System.Drawing.Size(1188, 612)
        Me.XtraTabPageValCheck.Text = "XtraTabPageValCheck"
        '
        'GridValChk
        '
        Me.GridValChk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridValChk.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridValChk.Location = New System.Drawing.Point(0, 0)
        Me.GridValChk.MainView = Me.gvValChk
        Me.GridValChk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridValChk.Name = "GridValChk"
        Me.GridValChk.Size = New System.Drawing.Size(1188, 569)
        Me.GridValChk.TabIndex = 11
        Me.GridValChk.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvValChk})
        '
        'gvValChk
        '
        Me.gvValChk.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccFundName, Me.gccIncVal, Me.gccLstAvailVal, Me.gccCycleNo})
        GridFormatRule1.Column = Me.gccIncVal
        GridFormatRule1.Name = "Format1"
        FormatConditionRuleValue19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue19.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue19.Appearance.Options.UseFont = True
        FormatConditionRuleValue19.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue19.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue19.Value1 = CType(0, Short)
        GridFormatRule1.Rule = FormatConditionRuleValue19
        GridFormatRule2.Column = Me.gccLstAvailVal
        GridFormatRule2.Name = "Format2"
        FormatConditionRuleValue20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue20.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue20.Appearance.Options.UseFont = True
        FormatConditionRuleValue20.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue20.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue20.Value1 = CType(0, Short)
        GridFormatRule2.Rule = FormatConditionRuleValue20
        Me.gvValChk.FormatRules.Add(GridFormatRule1)
        Me.gvValChk.FormatRules.Add(GridFormatRule2)
        Me.gvValChk.GridControl = Me.GridValChk
        Me.gvValChk.Name = "gvValChk"
        Me.gvValChk.OptionsBehavior.Editable = False
        Me.gvValChk.OptionsBehavior.ReadOnly = True
        Me.gvValChk.OptionsView.AllowCellMerge = True
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "gccFundName"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 1
        '
        'gccCycleNo
        '
        Me.gccCycleNo.Caption = "gccCycleNo"
        Me.gccCycleNo.FieldName = "qCycle"
        Me.gccCycleNo.Name = "gccCycleNo"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblValChkRemark)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 569)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1188, 43)
        Me.PanelControl1.TabIndex = 42
        '
        'lblValChkRemark
        '
        Me.lblValChkRemark.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblValChkRemark.Appearance.Options.UseForeColor = True
        Me.lblValChkRemark.Location = New System.Drawing.Point(27, 7)
        Me.lblValChkRemark.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValChkRemark.Name = "lblValChkRemark"
        Me.lblValChkRemark.Size = New System.Drawing.Size(97, 16)
        Me.lblValChkRemark.TabIndex = 0
        Me.lblValChkRemark.Text = "lblValChkRemark"
        '
        'XtraTabPageCorpEvtCheck
        '
        Me.XtraTabPageCorpEvtCheck.Controls.Add(Me.GridCorpEvtCheck)
        Me.XtraTabPageCorpEvtCheck.Name = "XtraTabPageCorpEvtCheck"
        Me.XtraTabPageCorpEvtCheck.Size = New System.Drawing.Size(1188, 612)
        Me.XtraTabPageCorpEvtCheck.Text = "XtraTabPageCorpEvtcheck"
        '
        'GridCorpEvtCheck
        '
        Me.GridCorpEvtCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCorpEvtCheck.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCorpEvtCheck.Location = New System.Drawing.Point(0, 0)
        Me.GridCorpEvtCheck.MainView = Me.GvCorpEvt
        Me.GridCorpEvtCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridCorpEvtCheck.Name = "GridCorpEvtCheck"
        Me.GridCorpEvtCheck.Size = New System.Drawing.Size(1188, 612)
        Me.GridCorpEvtCheck.TabIndex = 12
        Me.GridCorpEvtCheck.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvCorpEvt})
        '
        'GvCorpEvt
        '
        Me.GvCorpEvt.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccType, Me.gccMsg})
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleValue21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue21.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue21.Appearance.Options.UseFont = True
        FormatConditionRuleValue21.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue21.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue21.Value1 = CType(0, Short)
        GridFormatRule3.Rule = FormatConditionRuleValue21
        GridFormatRule4.Name = "Format2"
        FormatConditionRuleValue25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue25.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue25.Appearance.Options.UseFont = True
        FormatConditionRuleValue25.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue25.Condition = DevExpress.XtraEditors.FormatCondition.NotEqual
        FormatConditionRuleValue25.Value1 = CType(0, Short)
        GridFormatRule4.Rule = FormatConditionRuleValue25
        Me.GvCorpEvt.FormatRules.Add(GridFormatRule3)
        Me.GvCorpEvt.FormatRules.Add(GridFormatRule4)
        Me.GvCorpEvt.GridControl = Me.GridCorpEvtCheck
        Me.GvCorpEvt.Name = "GvCorpEvt"
        Me.GvCorpEvt.OptionsBehavior.Editable = False
        Me.GvCorpEvt.OptionsBehavior.ReadOnly = True
        Me.GvCorpEvt.OptionsView.AllowCellMerge = True
        '
        'gccType
        '
        Me.gccType.Caption = "gccType"
        Me.gccType.FieldName = "sType"
        Me.gccType.Name = "gccType"
        Me.gccType.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccType.OptionsColumn.ReadOnly = True
        Me.gccType.Visible = True
        Me.gccType.VisibleIndex = 0
        Me.gccType.Width = 140
        '
        'gccMsg
        '
        Me.gccMsg.Caption = "gccMsg"
        Me.gccMsg.FieldName = "sMsg"
        Me.gccMsg.Name = "gccMsg"
        Me.gccMsg.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccMsg.Visible = True
        Me.gccMsg.VisibleIndex = 1
        Me.gccMsg.Width = 1023
        '
        'FormCheckTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1190, 741)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCheckTran.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormCheckTran"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCheckTran"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLstValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLstValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPageNAVChange.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageTrnMV.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageHoldingChg.ResumeLayout(False)
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageValCheck.ResumeLayout(False)
        CType(Me.GridValChk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvValChk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.XtraTabPageCorpEvtCheck.ResumeLayout(False)
        CType(Me.GridCorpEvtCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageNAVChange As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageTrnMV As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcperc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMarketPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPageHoldingChg As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcNFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBFUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBFCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCurCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcHoldCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblLastValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpLstValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNAVCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcYNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTMVNCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcYMVNCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTCapital As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTRealizedGain As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTExpenses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcT9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTCF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPreAcq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPageValCheck As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridValChk As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvValChk As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblValChkRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccCycleNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccIncVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLstAvailVal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPageCorpEvtCheck As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridCorpEvtCheck As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvCorpEvt As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMsg As DevExpress.XtraGrid.Columns.GridColumn
End Class
