<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRBBndHolding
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRBBndHolding))
        Me.gcBondHolding = New DevExpress.XtraGrid.GridControl()
        Me.gcBondHoldingView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFreezeUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUFflag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.rdgBndHolding = New DevExpress.XtraEditors.RadioGroup()
        Me.btnBndSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        CType(Me.gcBondHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBondHoldingView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rdgBndHolding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcBondHolding
        '
        Me.gcBondHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBondHolding.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.gcBondHolding.Location = New System.Drawing.Point(0, 108)
        Me.gcBondHolding.MainView = Me.gcBondHoldingView
        Me.gcBondHolding.Margin = New System.Windows.Forms.Padding(6)
        Me.gcBondHolding.Name = "gcBondHolding"
        Me.gcBondHolding.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcBondHolding.Size = New System.Drawing.Size(1584, 706)
        Me.gcBondHolding.TabIndex = 47
        Me.gcBondHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcBondHoldingView, Me.GridView1})
        '
        'gcBondHoldingView
        '
        Me.gcBondHoldingView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBondHoldingView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBondHoldingView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcBondHoldingView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccParcelID, Me.gccMasterID, Me.gccFundCode, Me.gccTradeDate, Me.gccMaturityDate, Me.gccHolding, Me.gccMarketValue, Me.gccFreezeUnit, Me.gccPrice, Me.gccYield, Me.gcUFflag})
        Me.gcBondHoldingView.DetailHeight = 673
        Me.gcBondHoldingView.GridControl = Me.gcBondHolding
        Me.gcBondHoldingView.IndicatorWidth = 60
        Me.gcBondHoldingView.Name = "gcBondHoldingView"
        Me.gcBondHoldingView.NewItemRowText = "Press insert button to insert new row"
        Me.gcBondHoldingView.OptionsCustomization.AllowGroup = False
        Me.gcBondHoldingView.OptionsPrint.ExpandAllDetails = True
        Me.gcBondHoldingView.OptionsView.ColumnAutoWidth = False
        Me.gcBondHoldingView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.gcBondHoldingView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBondHoldingView.OptionsView.ShowGroupPanel = False
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "Parcel ID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.MinWidth = 40
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.OptionsColumn.AllowEdit = False
        Me.gccParcelID.Visible = True
        Me.gccParcelID.VisibleIndex = 0
        Me.gccParcelID.Width = 160
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "Master ID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 40
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        Me.gccMasterID.Width = 160
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 40
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 146
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.FieldName = "PurchaseDate"
        Me.gccTradeDate.MinWidth = 40
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 3
        Me.gccTradeDate.Width = 186
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "Maturity Date"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 40
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 9
        Me.gccMaturityDate.Width = 186
        '
        'gccHolding
        '
        Me.gccHolding.Caption = "Total Holding"
        Me.gccHolding.DisplayFormat.FormatString = "{0:n}"
        Me.gccHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHolding.FieldName = "TTLUnit"
        Me.gccHolding.MinWidth = 40
        Me.gccHolding.Name = "gccHolding"
        Me.gccHolding.OptionsColumn.AllowEdit = False
        Me.gccHolding.Visible = True
        Me.gccHolding.VisibleIndex = 4
        Me.gccHolding.Width = 180
        '
        'gccMarketValue
        '
        Me.gccMarketValue.Caption = "Market Value"
        Me.gccMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValue.FieldName = "NewMarketValueSC"
        Me.gccMarketValue.MinWidth = 40
        Me.gccMarketValue.Name = "gccMarketValue"
        Me.gccMarketValue.OptionsColumn.AllowEdit = False
        Me.gccMarketValue.OptionsColumn.ReadOnly = True
        Me.gccMarketValue.Visible = True
        Me.gccMarketValue.VisibleIndex = 5
        Me.gccMarketValue.Width = 150
        '
        'gccFreezeUnit
        '
        Me.gccFreezeUnit.Caption = "gccFreezeUnit"
        Me.gccFreezeUnit.DisplayFormat.FormatString = "{0:n}"
        Me.gccFreezeUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFreezeUnit.FieldName = "TotalFreezeUnit"
        Me.gccFreezeUnit.MinWidth = 40
        Me.gccFreezeUnit.Name = "gccFreezeUnit"
        Me.gccFreezeUnit.OptionsColumn.AllowEdit = False
        Me.gccFreezeUnit.OptionsColumn.ReadOnly = True
        Me.gccFreezeUnit.Visible = True
        Me.gccFreezeUnit.VisibleIndex = 7
        Me.gccFreezeUnit.Width = 150
        '
        'gccPrice
        '
        Me.gccPrice.Caption = "Price"
        Me.gccPrice.DisplayFormat.FormatString = "f4"
        Me.gccPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrice.FieldName = "PriceCurr"
        Me.gccPrice.MinWidth = 40
        Me.gccPrice.Name = "gccPrice"
        Me.gccPrice.OptionsColumn.AllowEdit = False
        Me.gccPrice.Visible = True
        Me.gccPrice.VisibleIndex = 6
        Me.gccPrice.Width = 150
        '
        'gccYield
        '
        Me.gccYield.Caption = "Purchase Yield"
        Me.gccYield.DisplayFormat.FormatString = "{0:#.####%}"
        Me.gccYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYield.FieldName = "PurchaseYTM"
        Me.gccYield.MinWidth = 40
        Me.gccYield.Name = "gccYield"
        Me.gccYield.OptionsColumn.AllowEdit = False
        Me.gccYield.Visible = True
        Me.gccYield.VisibleIndex = 8
        Me.gccYield.Width = 150
        '
        'gcUFflag
        '
        Me.gcUFflag.Caption = "UT Flag"
        Me.gcUFflag.FieldName = "UTFlag"
        Me.gcUFflag.MinWidth = 40
        Me.gcUFflag.Name = "gcUFflag"
        Me.gcUFflag.OptionsColumn.AllowEdit = False
        Me.gcUFflag.Width = 150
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.DetailHeight = 673
        Me.GridView1.GridControl = Me.gcBondHolding
        Me.GridView1.IndicatorWidth = 60
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.MinWidth = 40
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 230
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.MinWidth = 40
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 150
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.MinWidth = 40
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 162
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.MinWidth = 40
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 144
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.MinWidth = 40
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 112
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.MinWidth = 40
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 176
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.MinWidth = 40
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 120
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.MinWidth = 40
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 140
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.rdgBndHolding)
        Me.PanelControl1.Controls.Add(Me.btnBndSelect)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 814)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1584, 119)
        Me.PanelControl1.TabIndex = 48
        '
        'rdgBndHolding
        '
        Me.rdgBndHolding.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdgBndHolding.Location = New System.Drawing.Point(3, 3)
        Me.rdgBndHolding.Margin = New System.Windows.Forms.Padding(6)
        Me.rdgBndHolding.Name = "rdgBndHolding"
        Me.rdgBndHolding.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select to Sell by FIFO"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select to Sell by FIFO Override"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select multiple Holding by Parcel ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select All ")})
        Me.rdgBndHolding.Size = New System.Drawing.Size(1170, 113)
        ToolTipTitleItem1.Text = "Selling Selection"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.rdgBndHolding.SuperTip = SuperToolTip1
        Me.rdgBndHolding.TabIndex = 0
        '
        'btnBndSelect
        '
        Me.btnBndSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBndSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBndSelect.ImageOptions.Image = My.Resources.Resources.OK
        Me.btnBndSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBndSelect.Location = New System.Drawing.Point(1353, 3)
        Me.btnBndSelect.Margin = New System.Windows.Forms.Padding(6)
        Me.btnBndSelect.Name = "btnBndSelect"
        Me.btnBndSelect.Size = New System.Drawing.Size(228, 113)
        Me.btnBndSelect.TabIndex = 55
        Me.btnBndSelect.Text = "btnBndSelect"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(490, 108)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LblSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LblTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(1584, 108)
        Me.pRsOrderBanner.TabIndex = 49
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblSubTitle.ForeColor = System.Drawing.Color.White
        Me.LblSubTitle.Location = New System.Drawing.Point(504, 54)
        Me.LblSubTitle.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(101, 31)
        Me.LblSubTitle.TabIndex = 1
        Me.LblSubTitle.Text = "Stock:  "
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(502, 17)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(232, 39)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Bond Holding"
        '
        'FormRBBndHolding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1584, 933)
        Me.Controls.Add(Me.gcBondHolding)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "FormRBBndHolding"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRBBndHolding"
        CType(Me.gcBondHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBondHoldingView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.rdgBndHolding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gcBondHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcBondHoldingView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gccHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnBndSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rdgBndHolding As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents gcUFflag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents LblTitle As Label
    Friend WithEvents gccPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFreezeUnit As DevExpress.XtraGrid.Columns.GridColumn
End Class
