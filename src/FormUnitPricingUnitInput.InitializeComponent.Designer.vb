Partial Class FormUnitPricingUnitInput
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingUnitInput))
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.CloseFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSWKeyInBy = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TblGrid = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCloseFund = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.BtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GridMain = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.chkSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.qValDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.qFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BuyPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.SellPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.NAV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PriceChange = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckBS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckTB = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckZero = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.CheckZeroAll = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.FundName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridUPInput = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewUPInput = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsCreated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsRedeem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsReinvest = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitsBonus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarCreated = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarReinvest = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarRedeem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDollarBonus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSplit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitOnly = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColRedeemUnitOnly = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEqualCreditAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEqualCreditUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColContRedeemAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColContRedeemUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColKeyInDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColKeyInBy = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.grpDate = New DevExpress.XtraEditors.GroupControl()
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.xtcUPInput = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpUPInput = New DevExpress.XtraTab.XtraTabPage()
        Me.xtpUPMCFundSwitch = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblSWRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblSWTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.grpSWDate = New DevExpress.XtraEditors.GroupControl()
        Me.LblSWValDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSWValDate = New DevExpress.XtraEditors.DateEdit()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonSWNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSWRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSWEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSWDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSWExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.gcFundSwitch = New DevExpress.XtraGrid.GridControl()
        Me.gvFundSwitch = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColBaseFund = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSwitchFundFrom = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSwitchFundTo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCurPair = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSwitchRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitFrom = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitTo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColAmountFrom = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColAmountTo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSWKeyInDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSwitchValDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TblGrid.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDate.SuspendLayout()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.xtcUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcUPInput.SuspendLayout()
        Me.xtpUPInput.SuspendLayout()
        Me.xtpUPMCFundSwitch.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.grpSWDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSWDate.SuspendLayout()
        CType(Me.dtpSWValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSWValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.gcFundSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFundSwitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseFlag
        '
        Me.CloseFlag.Caption = "Close Flag"
        Me.CloseFlag.FieldName = "CloseFlag"
        Me.CloseFlag.Name = "CloseFlag"
        Me.CloseFlag.OptionsColumn.AllowEdit = False
        Me.CloseFlag.OptionsColumn.AllowMove = False
        Me.CloseFlag.Visible = True
        '
        'gvColSWKeyInBy
        '
        Me.gvColSWKeyInBy.Caption = "gvColSWKeyInBy"
        Me.gvColSWKeyInBy.FieldName = "KeyInBy"
        Me.gvColSWKeyInBy.MinWidth = 23
        Me.gvColSWKeyInBy.Name = "gvColSWKeyInBy"
        Me.gvColSWKeyInBy.OptionsColumn.AllowEdit = False
        Me.gvColSWKeyInBy.Visible = True
        Me.gvColSWKeyInBy.Width = 202
        '
        'PnlMain
        '
        Me.PnlMain.Location = New System.Drawing.Point(8, 8)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(200, 100)
        Me.PnlMain.TabIndex = 0
        '
        'TblGrid
        '
        Me.TblGrid.ColumnCount = 1
        Me.TblGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TblGrid.Controls.Add(Me.Panel1, 0, 1)
        Me.TblGrid.Controls.Add(Me.ToolStrip1, 0, 2)
        Me.TblGrid.Location = New System.Drawing.Point(0, 0)
        Me.TblGrid.Name = "TblGrid"
        Me.TblGrid.RowCount = 3
        Me.TblGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TblGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TblGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TblGrid.Size = New System.Drawing.Size(200, 100)
        Me.TblGrid.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.BtnCloseFund)
        Me.Panel1.Controls.Add(Me.TxtSearch)
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 20)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 20)
        Me.Panel1.TabIndex = 0
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(413, 10)
        Me.SimpleButton1.LookAndFeel.SkinName = "Money Twins"
        Me.SimpleButton1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(67, 20)
        Me.SimpleButton1.TabIndex = 7
        Me.SimpleButton1.Text = "Test"
        '
        'BtnCloseFund
        '
        Me.BtnCloseFund.Location = New System.Drawing.Point(329, 10)
        Me.BtnCloseFund.LookAndFeel.SkinName = "Money Twins"
        Me.BtnCloseFund.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnCloseFund.Name = "BtnCloseFund"
        Me.BtnCloseFund.Size = New System.Drawing.Size(67, 20)
        Me.BtnCloseFund.TabIndex = 6
        Me.BtnCloseFund.Text = "Close Fund"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(76, 10)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Size = New System.Drawing.Size(146, 22)
        Me.TxtSearch.TabIndex = 0
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(228, 10)
        Me.BtnSearch.LookAndFeel.SkinName = "Money Twins"
        Me.BtnSearch.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(67, 20)
        Me.BtnSearch.TabIndex = 1
        Me.BtnSearch.Text = "Find"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Look For:"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.BtnPrint, Me.BtnExcel, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 40)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(200, 27)
        Me.ToolStrip1.TabIndex = 1
        '
        'BtnNew
        '
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(63, 24)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = CType(resources.GetObject("BtnRefresh.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(29, 24)
        Me.BtnRefresh.Text = "Refresh"
        '
        'BtnPrint
        '
        Me.BtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnPrint.Image = CType(resources.GetObject("BtnPrint.Image"), System.Drawing.Image)
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(29, 24)
        Me.BtnPrint.Text = "Print"
        Me.BtnPrint.ToolTipText = "Print"
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = CType(resources.GetObject("BtnExcel.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.Text = "Excel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(29, 24)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = CType(resources.GetObject("BtnDelete.Image"), System.Drawing.Image)
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(29, 24)
        Me.BtnDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'GridMain
        '
        Me.GridMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMain.Location = New System.Drawing.Point(0, 145)
        Me.GridMain.MainView = Me.BandedGridView1
        Me.GridMain.Margin = New System.Windows.Forms.Padding(0)
        Me.GridMain.Name = "GridMain"
        Me.GridMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridMain.Size = New System.Drawing.Size(963, 386)
        Me.GridMain.TabIndex = 2
        Me.GridMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView2})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.chkSelect, Me.qValDate, Me.qFundCode, Me.BuyPrice, Me.SellPrice, Me.PriceChange, Me.NAV, Me.CloseFlag, Me.FundName, Me.CheckZero, Me.CheckZeroAll, Me.CheckBS, Me.CheckTB})
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.CloseFlag
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Tag = ""
        StyleFormatCondition2.Value1 = "T"
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.Silver
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.CloseFlag
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        Me.BandedGridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2, StyleFormatCondition3})
        Me.BandedGridView1.GridControl = Me.GridMain
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ColumnAutoWidth = False
        Me.BandedGridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Unit Pricing Trn"
        Me.GridBand1.Columns.Add(Me.chkSelect)
        Me.GridBand1.Columns.Add(Me.qValDate)
        Me.GridBand1.Columns.Add(Me.qFundCode)
        Me.GridBand1.Columns.Add(Me.BuyPrice)
        Me.GridBand1.Columns.Add(Me.SellPrice)
        Me.GridBand1.Columns.Add(Me.NAV)
        Me.GridBand1.Columns.Add(Me.PriceChange)
        Me.GridBand1.Columns.Add(Me.CheckBS)
        Me.GridBand1.Columns.Add(Me.CheckTB)
        Me.GridBand1.Columns.Add(Me.CheckZero)
        Me.GridBand1.Columns.Add(Me.CheckZeroAll)
        Me.GridBand1.Columns.Add(Me.CloseFlag)
        Me.GridBand1.Columns.Add(Me.FundName)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 975
        '
        'chkSelect
        '
        Me.chkSelect.Caption = "Select"
        Me.chkSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.chkSelect.FieldName = "chkSelect"
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.OptionsColumn.AllowMove = False
        Me.chkSelect.Visible = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'qValDate
        '
        Me.qValDate.Caption = "Pricing Date"
        Me.qValDate.DisplayFormat.FormatString = "d"
        Me.qValDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.qValDate.FieldName = "qValDate"
        Me.qValDate.Name = "qValDate"
        Me.qValDate.OptionsColumn.AllowEdit = False
        Me.qValDate.OptionsColumn.AllowMove = False
        Me.qValDate.Visible = True
        '
        'qFundCode
        '
        Me.qFundCode.Caption = "Fund Code"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.qFundCode.OptionsColumn.AllowMove = False
        Me.qFundCode.Visible = True
        '
        'BuyPrice
        '
        Me.BuyPrice.Caption = "Buy Price"
        Me.BuyPrice.DisplayFormat.FormatString = "n6"
        Me.BuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BuyPrice.FieldName = "BuyPrice"
        Me.BuyPrice.Name = "BuyPrice"
        Me.BuyPrice.OptionsColumn.AllowEdit = False
        Me.BuyPrice.OptionsColumn.AllowMove = False
        Me.BuyPrice.Visible = True
        '
        'SellPrice
        '
        Me.SellPrice.Caption = "Sell Price"
        Me.SellPrice.DisplayFormat.FormatString = "n6"
        Me.SellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SellPrice.FieldName = "SellPrice"
        Me.SellPrice.Name = "SellPrice"
        Me.SellPrice.OptionsColumn.AllowEdit = False
        Me.SellPrice.OptionsColumn.AllowMove = False
        Me.SellPrice.Visible = True
        '
        'NAV
        '
        Me.NAV.Caption = "NAV"
        Me.NAV.DisplayFormat.FormatString = "n2"
        Me.NAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NAV.FieldName = "NAV"
        Me.NAV.Name = "NAV"
        Me.NAV.OptionsColumn.AllowEdit = False
        Me.NAV.OptionsColumn.AllowMove = False
        Me.NAV.Visible = True
        '
        'PriceChange
        '
        Me.PriceChange.Caption = "Price Change"
        Me.PriceChange.DisplayFormat.FormatString = "n6"
        Me.PriceChange.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceChange.FieldName = "PriceChange"
        Me.PriceChange.Name = "PriceChange"
        Me.PriceChange.OptionsColumn.AllowEdit = False
        Me.PriceChange.OptionsColumn.AllowMove = False
        Me.PriceChange.Visible = True
        '
        'CheckBS
        '
        Me.CheckBS.Caption = "Check BS"
        Me.CheckBS.DisplayFormat.FormatString = "n2"
        Me.CheckBS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CheckBS.FieldName = "CheckBS"
        Me.CheckBS.Name = "CheckBS"
        Me.CheckBS.OptionsColumn.AllowEdit = False
        Me.CheckBS.OptionsColumn.AllowMove = False
        Me.CheckBS.Visible = True
        '
        'CheckTB
        '
        Me.CheckTB.Caption = "Check TB"
        Me.CheckTB.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);Zero"
        Me.CheckTB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CheckTB.FieldName = "CheckTB"
        Me.CheckTB.Name = "CheckTB"
        Me.CheckTB.OptionsColumn.AllowEdit = False
        Me.CheckTB.OptionsColumn.AllowMove = False
        Me.CheckTB.Visible = True
        '
        'CheckZero
        '
        Me.CheckZero.Caption = "Check Zero"
        Me.CheckZero.DisplayFormat.FormatString = "n2"
        Me.CheckZero.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CheckZero.FieldName = "CheckZero"
        Me.CheckZero.Name = "CheckZero"
        Me.CheckZero.OptionsColumn.AllowEdit = False
        Me.CheckZero.OptionsColumn.AllowMove = False
        Me.CheckZero.Visible = True
        '
        'CheckZeroAll
        '
        Me.CheckZeroAll.Caption = "Check Zero All"
        Me.CheckZeroAll.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CheckZeroAll.FieldName = "CheckZeroAll"
        Me.CheckZeroAll.Name = "CheckZeroAll"
        Me.CheckZeroAll.OptionsColumn.AllowEdit = False
        Me.CheckZeroAll.OptionsColumn.AllowMove = False
        Me.CheckZeroAll.Visible = True
        '
        'FundName
        '
        Me.FundName.Caption = "Fund Name"
        Me.FundName.FieldName = "FundName"
        Me.FundName.Name = "FundName"
        Me.FundName.Visible = True
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridMain
        Me.GridView2.Name = "GridView2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PnHeader)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(-2, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1298, 616)
        Me.Panel2.TabIndex = 4
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Location = New System.Drawing.Point(2, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1293, 62)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip2, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1295, 609)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridUPInput)
        Me.PanelControl2.Controls.Add(Me.MemoEdit1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(3, 170)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1289, 436)
        Me.PanelControl2.TabIndex = 4
        '
        'GridUPInput
        '
        Me.GridUPInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridUPInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUPInput.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridUPInput.Location = New System.Drawing.Point(2, 2)
        Me.GridUPInput.MainView = Me.BandedGridViewUPInput
        Me.GridUPInput.Margin = New System.Windows.Forms.Padding(0)
        Me.GridUPInput.Name = "GridUPInput"
        Me.GridUPInput.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.GridUPInput.Size = New System.Drawing.Size(992, 432)
        Me.GridUPInput.TabIndex = 2
        Me.GridUPInput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewUPInput})
        '
        'BandedGridViewUPInput
        '
        Me.BandedGridViewUPInput.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridViewUPInput.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColDate, Me.gvColSettleDate, Me.gvColFundCode, Me.gvColUnitsCreated, Me.gvColUnitsReinvest, Me.gvColUnitsRedeem, Me.gvColUnitsBonus, Me.gvColDollarCreated, Me.gvColDollarReinvest, Me.gvColDollarRedeem, Me.gvColDollarBonus, Me.gvColSplit, Me.gvColUnitOnly, Me.gvColRedeemUnitOnly, Me.gvColEqualCreditAmt, Me.gvColEqualCreditUnit, Me.gvColContRedeemAmt, Me.gvColContRedeemUnit, Me.gvColKeyInDate, Me.gvColKeyInBy})
        Me.BandedGridViewUPInput.CustomizationFormBounds = New System.Drawing.Rectangle(1213, 587, 262, 257)
        Me.BandedGridViewUPInput.DetailHeight = 431
        Me.BandedGridViewUPInput.GridControl = Me.GridUPInput
        Me.BandedGridViewUPInput.Name = "BandedGridViewUPInput"
        Me.BandedGridViewUPInput.OptionsView.ColumnAutoWidth = False
        Me.BandedGridViewUPInput.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Columns.Add(Me.gvColDate)
        Me.GridBand2.Columns.Add(Me.gvColSettleDate)
        Me.GridBand2.Columns.Add(Me.gvColFundCode)
        Me.GridBand2.Columns.Add(Me.gvColUnitsCreated)
        Me.GridBand2.Columns.Add(Me.gvColUnitsRedeem)
        Me.GridBand2.Columns.Add(Me.gvColUnitsReinvest)
        Me.GridBand2.Columns.Add(Me.gvColUnitsBonus)
        Me.GridBand2.Columns.Add(Me.gvColEqualCreditUnit)
        Me.GridBand2.Columns.Add(Me.gvColContRedeemUnit)
        Me.GridBand2.Columns.Add(Me.gvColDollarCreated)
        Me.GridBand2.Columns.Add(Me.gvColDollarReinvest)
        Me.GridBand2.Columns.Add(Me.gvColDollarRedeem)
        Me.GridBand2.Columns.Add(Me.gvColDollarBonus)
        Me.GridBand2.Columns.Add(Me.gvColEqualCreditAmt)
        Me.GridBand2.Columns.Add(Me.gvColContRedeemAmt)
        Me.GridBand2.Columns.Add(Me.gvColSplit)
        Me.GridBand2.Columns.Add(Me.gvColUnitOnly)
        Me.GridBand2.Columns.Add(Me.gvColRedeemUnitOnly)
        Me.GridBand2.Columns.Add(Me.gvColKeyInDate)
        Me.GridBand2.Columns.Add(Me.gvColKeyInBy)
        Me.GridBand2.MinWidth = 23
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        Me.GridBand2.Width = 2513
        '
        'gvColDate
        '
        Me.gvColDate.Caption = "gvColDate"
        Me.gvColDate.DisplayFormat.FormatString = "d"
        Me.gvColDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColDate.FieldName = "qValDate"
        Me.gvColDate.MinWidth = 25
        Me.gvColDate.Name = "gvColDate"
        Me.gvColDate.OptionsColumn.AllowEdit = False
        Me.gvColDate.Visible = True
        Me.gvColDate.Width = 94
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.Caption = "gvColSettleDate"
        Me.gvColSettleDate.DisplayFormat.FormatString = "d"
        Me.gvColSettleDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColSettleDate.FieldName = "SettleDate"
        Me.gvColSettleDate.MinWidth = 25
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.OptionsColumn.AllowEdit = False
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.Width = 94
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 23
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.Width = 150
        '
        'gvColUnitsCreated
        '
        Me.gvColUnitsCreated.Caption = "gvColUnitsCreated"
        Me.gvColUnitsCreated.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsCreated.FieldName = "UnitsCreated"
        Me.gvColUnitsCreated.MinWidth = 10
        Me.gvColUnitsCreated.Name = "gvColUnitsCreated"
        Me.gvColUnitsCreated.OptionsColumn.AllowEdit = False
        Me.gvColUnitsCreated.OptionsColumn.ReadOnly = True
        Me.gvColUnitsCreated.Visible = True
        Me.gvColUnitsCreated.Width = 150
        '
        'gvColUnitsRedeem
        '
        Me.gvColUnitsRedeem.Caption = "gvColUnitsRedeem"
        Me.gvColUnitsRedeem.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsRedeem.FieldName = "UnitsRedeem"
        Me.gvColUnitsRedeem.MinWidth = 10
        Me.gvColUnitsRedeem.Name = "gvColUnitsRedeem"
        Me.gvColUnitsRedeem.OptionsColumn.AllowEdit = False
        Me.gvColUnitsRedeem.OptionsColumn.ReadOnly = True
        Me.gvColUnitsRedeem.Visible = True
        Me.gvColUnitsRedeem.Width = 150
        '
        'gvColUnitsReinvest
        '
        Me.gvColUnitsReinvest.Caption = "gvColUnitsReinvest"
        Me.gvColUnitsReinvest.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsReinvest.FieldName = "UnitsReInvest"
        Me.gvColUnitsReinvest.MinWidth = 10
        Me.gvColUnitsReinvest.Name = "gvColUnitsReinvest"
        Me.gvColUnitsReinvest.OptionsColumn.AllowEdit = False
        Me.gvColUnitsReinvest.OptionsColumn.ReadOnly = True
        Me.gvColUnitsReinvest.Visible = True
        Me.gvColUnitsReinvest.Width = 150
        '
        'gvColUnitsBonus
        '
        Me.gvColUnitsBonus.Caption = "gvColUnitsBonus"
        Me.gvColUnitsBonus.DisplayFormat.FormatString = "n4"
        Me.gvColUnitsBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitsBonus.FieldName = "UnitsBonus"
        Me.gvColUnitsBonus.MinWidth = 10
        Me.gvColUnitsBonus.Name = "gvColUnitsBonus"
        Me.gvColUnitsBonus.OptionsColumn.AllowEdit = False
        Me.gvColUnitsBonus.OptionsColumn.ReadOnly = True
        Me.gvColUnitsBonus.Visible = True
        Me.gvColUnitsBonus.Width = 150
        '
        'gvColDollarCreated
        '
        Me.gvColDollarCreated.Caption = "gvColDollarCreated"
        Me.gvColDollarCreated.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarCreated.FieldName = "DollarCreated"
        Me.gvColDollarCreated.MinWidth = 10
        Me.gvColDollarCreated.Name = "gvColDollarCreated"
        Me.gvColDollarCreated.OptionsColumn.AllowEdit = False
        Me.gvColDollarCreated.OptionsColumn.ReadOnly = True
        Me.gvColDollarCreated.Visible = True
        Me.gvColDollarCreated.Width = 150
        '
        'gvColDollarReinvest
        '
        Me.gvColDollarReinvest.Caption = "gvColDollarReinvest"
        Me.gvColDollarReinvest.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarReinvest.FieldName = "DollarReinvest"
        Me.gvColDollarReinvest.MinWidth = 10
        Me.gvColDollarReinvest.Name = "gvColDollarReinvest"
        Me.gvColDollarReinvest.OptionsColumn.AllowEdit = False
        Me.gvColDollarReinvest.OptionsColumn.ReadOnly = True
        Me.gvColDollarReinvest.Visible = True
        Me.gvColDollarReinvest.Width = 150
        '
        'gvColDollarRedeem
        '
        Me.gvColDollarRedeem.Caption = "gvColDollarRedeem"
        Me.gvColDollarRedeem.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarRedeem.FieldName = "DollarRedeem"
        Me.gvColDollarRedeem.MinWidth = 10
        Me.gvColDollarRedeem.Name = "gvColDollarRedeem"
        Me.gvColDollarRedeem.OptionsColumn.AllowEdit = False
        Me.gvColDollarRedeem.OptionsColumn.ReadOnly = True
        Me.gvColDollarRedeem.Visible = True
        Me.gvColDollarRedeem.Width = 150
        '
        'gvColDollarBonus
        '
        Me.gvColDollarBonus.Caption = "gvColDollarBonus"
        Me.gvColDollarBonus.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDollarBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDollarBonus.FieldName = "DollarBonus"
        Me.gvColDollarBonus.MinWidth = 10
        Me.gvColDollarBonus.Name = "gvColDollarBonus"
        Me.gvColDollarBonus.OptionsColumn.AllowEdit = False
        Me.gvColDollarBonus.OptionsColumn.ReadOnly = True
        Me.gvColDollarBonus.Visible = True
        Me.gvColDollarBonus.Width = 150
        '
        'gvColSplit
        '
        Me.gvColSplit.Caption = "gvColSplit"
        Me.gvColSplit.FieldName = "FlagUnitBonus"
        Me.gvColSplit.MinWidth = 10
        Me.gvColSplit.Name = "gvColSplit"
        Me.gvColSplit.OptionsColumn.AllowEdit = False
        Me.gvColSplit.Visible = True
        Me.gvColSplit.Width = 68
        '
        'gvColUnitOnly
        '
        Me.gvColUnitOnly.Caption = "gvColUnitOnly"
        Me.gvColUnitOnly.FieldName = "FlagUnitOnly"
        Me.gvColUnitOnly.MinWidth = 10
        Me.gvColUnitOnly.Name = "gvColUnitOnly"
        Me.gvColUnitOnly.OptionsColumn.AllowEdit = False
        Me.gvColUnitOnly.Visible = True
        Me.gvColUnitOnly.Width = 70
        '
        'gvColRedeemUnitOnly
        '
        Me.gvColRedeemUnitOnly.Caption = "gvColRedeemUnitOnly"
        Me.gvColRedeemUnitOnly.FieldName = "FlagRedeemUnitOnly"
        Me.gvColRedeemUnitOnly.MinWidth = 10
        Me.gvColRedeemUnitOnly.Name = "gvColRedeemUnitOnly"
        Me.gvColRedeemUnitOnly.OptionsColumn.AllowEdit = False
        Me.gvColRedeemUnitOnly.Visible = True
        Me.gvColRedeemUnitOnly.Width = 70
        '
        'gvColEqualCreditAmt
        '
        Me.gvColEqualCreditAmt.Caption = "gvColEqualCreditAmt"
        Me.gvColEqualCreditAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColEqualCreditAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEqualCreditAmt.FieldName = "EqualCreditAmt"
        Me.gvColEqualCreditAmt.MinWidth = 25
        Me.gvColEqualCreditAmt.Name = "gvColEqualCreditAmt"
        Me.gvColEqualCreditAmt.OptionsColumn.AllowEdit = False
        Me.gvColEqualCreditAmt.Visible = True
        Me.gvColEqualCreditAmt.Width = 94
        '
        'gvColEqualCreditUnit
        '
        Me.gvColEqualCreditUnit.Caption = "gvColEqualCreditUnit"
        Me.gvColEqualCreditUnit.DisplayFormat.FormatString = "n4"
        Me.gvColEqualCreditUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColEqualCreditUnit.FieldName = "EqualCreditUnit"
        Me.gvColEqualCreditUnit.MinWidth = 25
        Me.gvColEqualCreditUnit.Name = "gvColEqualCreditUnit"
        Me.gvColEqualCreditUnit.OptionsColumn.AllowEdit = False
        Me.gvColEqualCreditUnit.Visible = True
        Me.gvColEqualCreditUnit.Width = 94
        '
        'gvColContRedeemAmt
        '
        Me.gvColContRedeemAmt.Caption = "gvColContRedeemAmt"
        Me.gvColContRedeemAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColContRedeemAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColContRedeemAmt.FieldName = "ContRedeemAmt"
        Me.gvColContRedeemAmt.MinWidth = 25
        Me.gvColContRedeemAmt.Name = "gvColContRedeemAmt"
        Me.gvColContRedeemAmt.OptionsColumn.AllowEdit = False
        Me.gvColContRedeemAmt.Visible = True
        Me.gvColContRedeemAmt.Width = 94
        '
        'gvColContRedeemUnit
        '
        Me.gvColContRedeemUnit.Caption = "gvColContRedeemUnit"
        Me.gvColContRedeemUnit.DisplayFormat.FormatString = "n4"
        Me.gvColContRedeemUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColContRedeemUnit.FieldName = "ContRedeemUnit"
        Me.gvColContRedeemUnit.MinWidth = 25
        Me.gvColContRedeemUnit.Name = "gvColContRedeemUnit"
        Me.gvColContRedeemUnit.OptionsColumn.AllowEdit = False
        Me.gvColContRedeemUnit.Visible = True
        Me.gvColContRedeemUnit.Width = 94
        '
        'gvColKeyInDate
        '
        Me.gvColKeyInDate.Caption = "gvColKeyInDate"
        Me.gvColKeyInDate.DisplayFormat.FormatString = "d"
        Me.gvColKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColKeyInDate.FieldName = "KeyInDate"
        Me.gvColKeyInDate.MinWidth = 23
        Me.gvColKeyInDate.Name = "gvColKeyInDate"
        Me.gvColKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvColKeyInDate.Visible = True
        Me.gvColKeyInDate.Width = 189
        '
        'gvColKeyInBy
        '
        Me.gvColKeyInBy.Caption = "gvColKeyInBy"
        Me.gvColKeyInBy.FieldName = "KeyInBy"
        Me.gvColKeyInBy.MinWidth = 23
        Me.gvColKeyInBy.Name = "gvColKeyInBy"
        Me.gvColKeyInBy.OptionsColumn.AllowEdit = False
        Me.gvColKeyInBy.Visible = True
        Me.gvColKeyInBy.Width = 202
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MemoEdit1.Location = New System.Drawing.Point(994, 2)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.MemoEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(293, 432)
        Me.MemoEdit1.TabIndex = 65
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.grpDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 62)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1295, 74)
        Me.Panel3.TabIndex = 0
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.BtnImport)
        Me.grpDate.Controls.Add(Me.LblValueDate)
        Me.grpDate.Controls.Add(Me.DateEditValueDate)
        Me.grpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDate.Location = New System.Drawing.Point(0, 0)
        Me.grpDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(1295, 74)
        Me.grpDate.TabIndex = 10
        Me.grpDate.Text = "grpDate"
        '
        'BtnImport
        '
        Me.BtnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnImport.ImageOptions.Image = My.Resources.Resources.Download
        Me.BtnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnImport.Location = New System.Drawing.Point(1182, 28)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(111, 44)
        Me.BtnImport.TabIndex = 11
        Me.BtnImport.Text = "BtnImport"
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(29, 41)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(74, 16)
        Me.LblValueDate.TabIndex = 9
        Me.LblValueDate.Text = "LblValueDate"
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(140, 37)
        Me.DateEditValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(175, 22)
        Me.DateEditValueDate.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripSeparator4, Me.ToolStripButtonRefresh, Me.ToolStripButtonEdit, Me.ToolStripButtonDelete, Me.ToolStripButtonExcel, Me.ToolStripSeparator5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 136)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1295, 27)
        Me.ToolStrip2.TabIndex = 1
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.Image = CType(resources.GetObject("ToolStripButtonNew.Image"), System.Drawing.Image)
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(167, 24)
        Me.ToolStripButtonNew.Text = "ToolStripButtonNew"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonRefresh
        '
        Me.ToolStripButtonRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.ToolStripButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefresh.Name = "ToolStripButtonRefresh"
        Me.ToolStripButtonRefresh.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonRefresh.Text = "Refresh"
        '
        'ToolStripButtonEdit
        '
        Me.ToolStripButtonEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.ToolStripButtonEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEdit.Name = "ToolStripButtonEdit"
        Me.ToolStripButtonEdit.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonEdit.Text = "Edit"
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonDelete.Text = "Delete"
        '
        'ToolStripButtonExcel
        '
        Me.ToolStripButtonExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.ToolStripButtonExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExcel.Name = "ToolStripButtonExcel"
        Me.ToolStripButtonExcel.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonExcel.Text = "Excel"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'xtcUPInput
        '
        Me.xtcUPInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcUPInput.Location = New System.Drawing.Point(0, 0)
        Me.xtcUPInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtcUPInput.Name = "xtcUPInput"
        Me.xtcUPInput.SelectedTabPage = Me.xtpUPInput
        Me.xtcUPInput.Size = New System.Drawing.Size(1298, 644)
        Me.xtcUPInput.TabIndex = 4
        Me.xtcUPInput.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpUPInput, Me.xtpUPMCFundSwitch})
        '
        'xtpUPInput
        '
        Me.xtpUPInput.Controls.Add(Me.Panel2)
        Me.xtpUPInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpUPInput.Name = "xtpUPInput"
        Me.xtpUPInput.Size = New System.Drawing.Size(1296, 616)
        Me.xtpUPInput.Text = "xtpUPInput"
        '
        'xtpUPMCFundSwitch
        '
        Me.xtpUPMCFundSwitch.Controls.Add(Me.Panel4)
        Me.xtpUPMCFundSwitch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtpUPMCFundSwitch.Name = "xtpUPMCFundSwitch"
        Me.xtpUPMCFundSwitch.Size = New System.Drawing.Size(1296, 616)
        Me.xtpUPMCFundSwitch.Text = "xtpUPMCFundSwitch"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PanelControl1)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1296, 616)
        Me.Panel4.TabIndex = 9
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblSWRemarks)
        Me.PanelControl1.Controls.Add(Me.LblSWTitle)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1296, 62)
        Me.PanelControl1.TabIndex = 64
        '
        'lblSWRemarks
        '
        Me.lblSWRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblSWRemarks.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSWRemarks.Appearance.Options.UseFont = True
        Me.lblSWRemarks.Appearance.Options.UseForeColor = True
        Me.lblSWRemarks.Location = New System.Drawing.Point(472, 18)
        Me.lblSWRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSWRemarks.Name = "lblSWRemarks"
        Me.lblSWRemarks.Size = New System.Drawing.Size(89, 17)
        Me.lblSWRemarks.TabIndex = 4
        Me.lblSWRemarks.Text = "lblSWRemarks"
        '
        'LblSWTitle
        '
        Me.LblSWTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblSWTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSWTitle.Name = "LblSWTitle"
        Me.LblSWTitle.Size = New System.Drawing.Size(61, 16)
        Me.LblSWTitle.TabIndex = 3
        Me.LblSWTitle.Text = "LblSWTitle"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEdit1.EditValue = My.Resources.Resources.Fendaren_Switch
        Me.PictureEdit1.Location = New System.Drawing.Point(29, 6)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Size = New System.Drawing.Size(47, 49)
        Me.PictureEdit1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Panel5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.gcFundSwitch, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1296, 616)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.grpSWDate)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 62)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1296, 74)
        Me.Panel5.TabIndex = 0
        '
        'grpSWDate
        '
        Me.grpSWDate.Controls.Add(Me.LblSWValDate)
        Me.grpSWDate.Controls.Add(Me.dtpSWValDate)
        Me.grpSWDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSWDate.Location = New System.Drawing.Point(0, 0)
        Me.grpSWDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSWDate.Name = "grpSWDate"
        Me.grpSWDate.Size = New System.Drawing.Size(1296, 74)
        Me.grpSWDate.TabIndex = 10
        Me.grpSWDate.Text = "grpSWDate"
        '
        'LblSWValDate
        '
        Me.LblSWValDate.Location = New System.Drawing.Point(29, 41)
        Me.LblSWValDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSWValDate.Name = "LblSWValDate"
        Me.LblSWValDate.Size = New System.Drawing.Size(80, 16)
        Me.LblSWValDate.TabIndex = 9
        Me.LblSWValDate.Text = "LblSWValDate"
        '
        'dtpSWValDate
        '
        Me.dtpSWValDate.EditValue = Nothing
        Me.dtpSWValDate.Location = New System.Drawing.Point(133, 37)
        Me.dtpSWValDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpSWValDate.Name = "dtpSWValDate"
        Me.dtpSWValDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSWValDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSWValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSWValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSWValDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpSWValDate.TabIndex = 0
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSWNew, Me.ToolStripSeparator6, Me.ToolStripButtonSWRefresh, Me.ToolStripButtonSWEdit, Me.ToolStripButtonSWDelete, Me.ToolStripButtonSWExcel, Me.ToolStripSeparator7})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 136)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1296, 27)
        Me.ToolStrip3.TabIndex = 1
        '
        'ToolStripButtonSWNew
        '
        Me.ToolStripButtonSWNew.Image = CType(resources.GetObject("ToolStripButtonSWNew.Image"), System.Drawing.Image)
        Me.ToolStripButtonSWNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSWNew.Name = "ToolStripButtonSWNew"
        Me.ToolStripButtonSWNew.Size = New System.Drawing.Size(189, 24)
        Me.ToolStripButtonSWNew.Text = "ToolStripButtonSWNew"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonSWRefresh
        '
        Me.ToolStripButtonSWRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSWRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.ToolStripButtonSWRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSWRefresh.Name = "ToolStripButtonSWRefresh"
        Me.ToolStripButtonSWRefresh.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonSWRefresh.Text = "Refresh"
        '
        'ToolStripButtonSWEdit
        '
        Me.ToolStripButtonSWEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSWEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.ToolStripButtonSWEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSWEdit.Name = "ToolStripButtonSWEdit"
        Me.ToolStripButtonSWEdit.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonSWEdit.Text = "Edit"
        '
        'ToolStripButtonSWDelete
        '
        Me.ToolStripButtonSWDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSWDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.ToolStripButtonSWDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSWDelete.Name = "ToolStripButtonSWDelete"
        Me.ToolStripButtonSWDelete.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonSWDelete.Text = "Delete"
        '
        'ToolStripButtonSWExcel
        '
        Me.ToolStripButtonSWExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSWExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.ToolStripButtonSWExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSWExcel.Name = "ToolStripButtonSWExcel"
        Me.ToolStripButtonSWExcel.Size = New System.Drawing.Size(29, 24)
        Me.ToolStripButtonSWExcel.Text = "Excel"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'gcFundSwitch
        '
        Me.gcFundSwitch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gcFundSwitch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundSwitch.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundSwitch.Location = New System.Drawing.Point(0, 167)
        Me.gcFundSwitch.MainView = Me.gvFundSwitch
        Me.gcFundSwitch.Margin = New System.Windows.Forms.Padding(0)
        Me.gcFundSwitch.Name = "gcFundSwitch"
        Me.gcFundSwitch.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3})
        Me.gcFundSwitch.Size = New System.Drawing.Size(1296, 449)
        Me.gcFundSwitch.TabIndex = 2
        Me.gcFundSwitch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFundSwitch})
        '
        'gvFundSwitch
        '
        Me.gvFundSwitch.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.gvFundSwitch.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColSwitchFundFrom, Me.gvColSwitchFundTo, Me.gvColUnitTo, Me.gvColUnitFrom, Me.gvColAmountFrom, Me.gvColSWKeyInDate, Me.gvColSWKeyInBy, Me.gvColSwitchValDate, Me.gvColAmountTo, Me.gvColBaseFund, Me.gvColCurPair, Me.gvColSwitchRate})
        Me.gvFundSwitch.CustomizationFormBounds = New System.Drawing.Rectangle(1213, 587, 262, 257)
        Me.gvFundSwitch.DetailHeight = 431
        Me.gvFundSwitch.GridControl = Me.gcFundSwitch
        Me.gvFundSwitch.Name = "gvFundSwitch"
        Me.gvFundSwitch.OptionsView.ColumnAutoWidth = False
        Me.gvFundSwitch.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "GridBand3"
        Me.GridBand3.Columns.Add(Me.gvColBaseFund)
        Me.GridBand3.Columns.Add(Me.gvColSwitchFundFrom)
        Me.GridBand3.Columns.Add(Me.gvColSwitchFundTo)
        Me.GridBand3.Columns.Add(Me.gvColCurPair)
        Me.GridBand3.Columns.Add(Me.gvColSwitchRate)
        Me.GridBand3.Columns.Add(Me.gvColUnitFrom)
        Me.GridBand3.Columns.Add(Me.gvColUnitTo)
        Me.GridBand3.Columns.Add(Me.gvColAmountFrom)
        Me.GridBand3.Columns.Add(Me.gvColAmountTo)
        Me.GridBand3.Columns.Add(Me.gvColSWKeyInDate)
        Me.GridBand3.Columns.Add(Me.gvColSWKeyInBy)
        Me.GridBand3.MinWidth = 23
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 0
        Me.GridBand3.Width = 1237
        '
        'gvColBaseFund
        '
        Me.gvColBaseFund.Caption = "gvColBaseFund"
        Me.gvColBaseFund.FieldName = "RefFundCode"
        Me.gvColBaseFund.MinWidth = 23
        Me.gvColBaseFund.Name = "gvColBaseFund"
        Me.gvColBaseFund.OptionsColumn.AllowEdit = False
        Me.gvColBaseFund.Visible = True
        Me.gvColBaseFund.Width = 87
        '
        'gvColSwitchFundFrom
        '
        Me.gvColSwitchFundFrom.Caption = "gvColSwitchFundFrom"
        Me.gvColSwitchFundFrom.FieldName = "FundFrom"
        Me.gvColSwitchFundFrom.MinWidth = 23
        Me.gvColSwitchFundFrom.Name = "gvColSwitchFundFrom"
        Me.gvColSwitchFundFrom.OptionsColumn.AllowEdit = False
        Me.gvColSwitchFundFrom.Visible = True
        Me.gvColSwitchFundFrom.Width = 150
        '
        'gvColSwitchFundTo
        '
        Me.gvColSwitchFundTo.Caption = "gvColSwitchFundTo"
        Me.gvColSwitchFundTo.FieldName = "FundTo"
        Me.gvColSwitchFundTo.MinWidth = 23
        Me.gvColSwitchFundTo.Name = "gvColSwitchFundTo"
        Me.gvColSwitchFundTo.OptionsColumn.AllowEdit = False
        Me.gvColSwitchFundTo.Visible = True
        Me.gvColSwitchFundTo.Width = 87
        '
        'gvColCurPair
        '
        Me.gvColCurPair.Caption = "gvColCurPair"
        Me.gvColCurPair.FieldName = "qCurrencyPair"
        Me.gvColCurPair.MinWidth = 23
        Me.gvColCurPair.Name = "gvColCurPair"
        Me.gvColCurPair.OptionsColumn.AllowEdit = False
        Me.gvColCurPair.Visible = True
        Me.gvColCurPair.Width = 87
        '
        'gvColSwitchRate
        '
        Me.gvColSwitchRate.Caption = "gvColSwitchRate"
        Me.gvColSwitchRate.DisplayFormat.FormatString = "n4"
        Me.gvColSwitchRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColSwitchRate.FieldName = "SwitchExRate"
        Me.gvColSwitchRate.MinWidth = 23
        Me.gvColSwitchRate.Name = "gvColSwitchRate"
        Me.gvColSwitchRate.OptionsColumn.AllowEdit = False
        Me.gvColSwitchRate.Visible = True
        Me.gvColSwitchRate.Width = 87
        '
        'gvColUnitFrom
        '
        Me.gvColUnitFrom.Caption = "gvColUnitFrom"
        Me.gvColUnitFrom.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvColUnitFrom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitFrom.FieldName = "UnitFrom"
        Me.gvColUnitFrom.MinWidth = 23
        Me.gvColUnitFrom.Name = "gvColUnitFrom"
        Me.gvColUnitFrom.Visible = True
        Me.gvColUnitFrom.Width = 87
        '
        'gvColUnitTo
        '
        Me.gvColUnitTo.Caption = "gvColUnitTo"
        Me.gvColUnitTo.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvColUnitTo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitTo.FieldName = "UnitTo"
        Me.gvColUnitTo.MinWidth = 23
        Me.gvColUnitTo.Name = "gvColUnitTo"
        Me.gvColUnitTo.OptionsColumn.AllowEdit = False
        Me.gvColUnitTo.Visible = True
        Me.gvColUnitTo.Width = 87
        '
        'gvColAmountFrom
        '
        Me.gvColAmountFrom.Caption = "gvColAmountFrom"
        Me.gvColAmountFrom.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvColAmountFrom.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAmountFrom.FieldName = "AmountFrom"
        Me.gvColAmountFrom.MinWidth = 23
        Me.gvColAmountFrom.Name = "gvColAmountFrom"
        Me.gvColAmountFrom.OptionsColumn.AllowEdit = False
        Me.gvColAmountFrom.Visible = True
        Me.gvColAmountFrom.Width = 87
        '
        'gvColAmountTo
        '
        Me.gvColAmountTo.Caption = "gvColAmountTo"
        Me.gvColAmountTo.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gvColAmountTo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAmountTo.FieldName = "AmountTo"
        Me.gvColAmountTo.MinWidth = 23
        Me.gvColAmountTo.Name = "gvColAmountTo"
        Me.gvColAmountTo.Visible = True
        Me.gvColAmountTo.Width = 87
        '
        'gvColSWKeyInDate
        '
        Me.gvColSWKeyInDate.Caption = "gvColSWKeyInDate"
        Me.gvColSWKeyInDate.DisplayFormat.FormatString = "d"
        Me.gvColSWKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColSWKeyInDate.FieldName = "KeyInDate"
        Me.gvColSWKeyInDate.MinWidth = 23
        Me.gvColSWKeyInDate.Name = "gvColSWKeyInDate"
        Me.gvColSWKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvColSWKeyInDate.Visible = True
        Me.gvColSWKeyInDate.Width = 189
        '
        'gvColSwitchValDate
        '
        Me.gvColSwitchValDate.Caption = "gvColSwitchValDate"
        Me.gvColSwitchValDate.FieldName = "qValDate"
        Me.gvColSwitchValDate.MinWidth = 23
        Me.gvColSwitchValDate.Name = "gvColSwitchValDate"
        Me.gvColSwitchValDate.Visible = True
        Me.gvColSwitchValDate.Width = 87
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'FormUnitPricingUnitInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1298, 644)
        Me.Controls.Add(Me.xtcUPInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormUnitPricingUnitInput.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUnitPricingUnitInput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormUnitPricingUnitInput"
        Me.TblGrid.ResumeLayout(False)
        Me.TblGrid.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDate.ResumeLayout(False)
        Me.grpDate.PerformLayout()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.xtcUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcUPInput.ResumeLayout(False)
        Me.xtpUPInput.ResumeLayout(False)
        Me.xtpUPMCFundSwitch.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.grpSWDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSWDate.ResumeLayout(False)
        Me.grpSWDate.PerformLayout()
        CType(Me.dtpSWValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSWValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.gcFundSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFundSwitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
