<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingPayment
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingPayment))
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.grpDate = New DevExpress.XtraEditors.GroupControl()
        Me.cmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.cboUTFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblUTFlag = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GridUPPayment = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewUPPayment = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gridBandFund = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandUPricingPayment = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColMngFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColMngRebate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTrusteeFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTaxation = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColAuditorFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCustodianFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColBrokerageFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDistriInc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColBankCharges = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCDSTransfer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColOthCharges1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColOthCharges2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColOthCharges3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColLicenseFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColPerformanceFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColAUMCharges1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColAUMCharges2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBandGSTPayment = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvGSTMngFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTTrusteeFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTAuditorFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTCustFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTBroFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTBankCharges = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTOthCharges1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTOthCharges2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTOthCharges3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTLicenseFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTPerformanceFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTAUMCharges2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvGSTAUMCharges1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDate.SuspendLayout()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUTFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GridUPPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewUPPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.Image = CType(resources.GetObject("ToolStripButtonNew.Image"), System.Drawing.Image)
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(63, 24)
        Me.ToolStripButtonNew.Text = "New"
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.cmbCurrency)
        Me.grpDate.Controls.Add(Me.LblCurrency)
        Me.grpDate.Controls.Add(Me.cboUTFlag)
        Me.grpDate.Controls.Add(Me.LblUTFlag)
        Me.grpDate.Controls.Add(Me.CmbCycle)
        Me.grpDate.Controls.Add(Me.LblCycle)
        Me.grpDate.Controls.Add(Me.LblValueDate)
        Me.grpDate.Controls.Add(Me.DateEditValueDate)
        Me.grpDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpDate.Location = New System.Drawing.Point(0, 62)
        Me.grpDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(1132, 102)
        Me.grpDate.TabIndex = 10
        Me.grpDate.Text = "grpDate"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(111, 65)
        Me.cmbCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrency.Properties.DropDownRows = 8
        Me.cmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrency.Properties.HotTrackItems = False
        Me.cmbCurrency.Properties.NullText = ""
        Me.cmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrency.Size = New System.Drawing.Size(175, 22)
        Me.cmbCurrency.TabIndex = 27
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(27, 70)
        Me.LblCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(67, 16)
        Me.LblCurrency.TabIndex = 26
        Me.LblCurrency.Text = "LblCurrency"
        '
        'cboUTFlag
        '
        Me.cboUTFlag.Location = New System.Drawing.Point(419, 65)
        Me.cboUTFlag.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboUTFlag.Name = "cboUTFlag"
        Me.cboUTFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cboUTFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cboUTFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUTFlag.Properties.Items.AddRange(New Object() {"Non Unit Trust", "Unit Trust"})
        Me.cboUTFlag.Size = New System.Drawing.Size(175, 22)
        Me.cboUTFlag.TabIndex = 25
        '
        'LblUTFlag
        '
        Me.LblUTFlag.Location = New System.Drawing.Point(320, 70)
        Me.LblUTFlag.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblUTFlag.Name = "LblUTFlag"
        Me.LblUTFlag.Size = New System.Drawing.Size(56, 16)
        Me.LblUTFlag.TabIndex = 13
        Me.LblUTFlag.Text = "LblUTFlag"
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(419, 37)
        Me.CmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCycle.Properties.DropDownRows = 8
        Me.CmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCycle.Properties.HotTrackItems = False
        Me.CmbCycle.Properties.NullText = ""
        Me.CmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCycle.Size = New System.Drawing.Size(175, 22)
        Me.CmbCycle.TabIndex = 11
        '
        'LblCycle
        '
        Me.LblCycle.Location = New System.Drawing.Point(320, 42)
        Me.LblCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(46, 16)
        Me.LblCycle.TabIndex = 10
        Me.LblCycle.Text = "LblCycle"
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(27, 42)
        Me.LblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(74, 16)
        Me.LblValueDate.TabIndex = 9
        Me.LblValueDate.Text = "LblValueDate"
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(111, 37)
        Me.DateEditValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(175, 22)
        Me.DateEditValueDate.TabIndex = 0
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripSeparator4, Me.ToolStripButtonRefresh, Me.ToolStripButtonEdit, Me.ToolStripButtonDelete, Me.ToolStripButtonExcel, Me.ToolStripSeparator5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 164)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip2.Size = New System.Drawing.Size(1132, 27)
        Me.ToolStrip2.TabIndex = 1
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
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 607)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(1132, 73)
        Me.pFooter.TabIndex = 30
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(1013, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 69)
        Me.BtnSave.TabIndex = 10
        Me.BtnSave.Text = "BtnSave"
        '
        'GridUPPayment
        '
        Me.GridUPPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridUPPayment.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridUPPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUPPayment.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridUPPayment.Location = New System.Drawing.Point(0, 191)
        Me.GridUPPayment.MainView = Me.BandedGridViewUPPayment
        Me.GridUPPayment.Margin = New System.Windows.Forms.Padding(0)
        Me.GridUPPayment.Name = "GridUPPayment"
        Me.GridUPPayment.Size = New System.Drawing.Size(1132, 416)
        Me.GridUPPayment.TabIndex = 2
        Me.GridUPPayment.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewUPPayment, Me.GridView1})
        '
        'BandedGridViewUPPayment
        '
        Me.BandedGridViewUPPayment.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBandFund, Me.GridBandUPricingPayment, Me.gridBandGSTPayment})
        Me.BandedGridViewUPPayment.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColFundCode, Me.gvColFundName, Me.gvColMngFee, Me.gvColMngRebate, Me.gvColTaxation, Me.gvColAuditorFee, Me.gvColCustodianFee, Me.gvColTrusteeFee, Me.gvColBrokerageFee, Me.gvColDistriInc, Me.gvColBankCharges, Me.gvColCDSTransfer, Me.gvColOthCharges1, Me.gvColOthCharges2, Me.gvColLicenseFee, Me.gvColPerformanceFee, Me.gvGSTMngFee, Me.gvGSTAuditorFee, Me.gvGSTCustFee, Me.gvGSTTrusteeFee, Me.gvGSTBroFee, Me.gvGSTBankCharges, Me.gvGSTOthCharges1, Me.gvGSTOthCharges2, Me.gvGSTLicenseFee, Me.gvGSTPerformanceFee, Me.gvColOthCharges3, Me.gvColAUMCharges1, Me.gvColAUMCharges2, Me.gvGSTOthCharges3, Me.gvGSTAUMCharges1, Me.gvGSTAUMCharges2})
        Me.BandedGridViewUPPayment.CustomizationFormBounds = New System.Drawing.Rectangle(1141, 378, 262, 257)
        Me.BandedGridViewUPPayment.DetailHeight = 431
        Me.BandedGridViewUPPayment.GridControl = Me.GridUPPayment
        Me.BandedGridViewUPPayment.Name = "BandedGridViewUPPayment"
        Me.BandedGridViewUPPayment.OptionsView.ColumnAutoWidth = False
        Me.BandedGridViewUPPayment.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        '
        'gridBandFund
        '
        Me.gridBandFund.Caption = "gridBandFund"
        Me.gridBandFund.Columns.Add(Me.gvColFundCode)
        Me.gridBandFund.Columns.Add(Me.gvColFundName)
        Me.gridBandFund.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.gridBandFund.MinWidth = 12
        Me.gridBandFund.Name = "gridBandFund"
        Me.gridBandFund.VisibleIndex = 0
        Me.gridBandFund.Width = 174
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
        Me.gvColFundCode.Width = 87
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "gvColFundName"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 23
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.Visible = True
        Me.gvColFundName.Width = 87
        '
        'GridBandUPricingPayment
        '
        Me.GridBandUPricingPayment.Caption = "GridBandUPricingPayment"
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColMngFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColMngRebate)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColTrusteeFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColTaxation)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColAuditorFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColCustodianFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColBrokerageFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColDistriInc)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColBankCharges)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColCDSTransfer)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColOthCharges1)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColOthCharges2)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColOthCharges3)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColLicenseFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColPerformanceFee)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColAUMCharges1)
        Me.GridBandUPricingPayment.Columns.Add(Me.gvColAUMCharges2)
        Me.GridBandUPricingPayment.MinWidth = 23
        Me.GridBandUPricingPayment.Name = "GridBandUPricingPayment"
        Me.GridBandUPricingPayment.VisibleIndex = 1
        Me.GridBandUPricingPayment.Width = 1471
        '
        'gvColMngFee
        '
        Me.gvColMngFee.Caption = "gvColMngFee"
        Me.gvColMngFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMngFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMngFee.FieldName = "MngFee"
        Me.gvColMngFee.MinWidth = 23
        Me.gvColMngFee.Name = "gvColMngFee"
        Me.gvColMngFee.Visible = True
        Me.gvColMngFee.Width = 89
        '
        'gvColMngRebate
        '
        Me.gvColMngRebate.Caption = "gvColMngRebate"
        Me.gvColMngRebate.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMngRebate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMngRebate.FieldName = "MngRebate"
        Me.gvColMngRebate.MinWidth = 23
        Me.gvColMngRebate.Name = "gvColMngRebate"
        Me.gvColMngRebate.Visible = True
        Me.gvColMngRebate.Width = 89
        '
        'gvColTrusteeFee
        '
        Me.gvColTrusteeFee.Caption = "gvColTrusteeFee"
        Me.gvColTrusteeFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTrusteeFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTrusteeFee.FieldName = "TrusteeFee"
        Me.gvColTrusteeFee.MinWidth = 23
        Me.gvColTrusteeFee.Name = "gvColTrusteeFee"
        Me.gvColTrusteeFee.Visible = True
        Me.gvColTrusteeFee.Width = 89
        '
        'gvColTaxation
        '
        Me.gvColTaxation.Caption = "gvColTaxation"
        Me.gvColTaxation.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTaxation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTaxation.FieldName = "Taxation"
        Me.gvColTaxation.MinWidth = 23
        Me.gvColTaxation.Name = "gvColTaxation"
        Me.gvColTaxation.Visible = True
        Me.gvColTaxation.Width = 89
        '
        'gvColAuditorFee
        '
        Me.gvColAuditorFee.Caption = "gvColAuditorFee"
        Me.gvColAuditorFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAuditorFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAuditorFee.FieldName = "AuditorFee"
        Me.gvColAuditorFee.MinWidth = 23
        Me.gvColAuditorFee.Name = "gvColAuditorFee"
        Me.gvColAuditorFee.Visible = True
        Me.gvColAuditorFee.Width = 89
        '
        'gvColCustodianFee
        '
        Me.gvColCustodianFee.Caption = "gvColCustodianFee"
        Me.gvColCustodianFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCustodianFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCustodianFee.FieldName = "CustodianFee"
        Me.gvColCustodianFee.MinWidth = 23
        Me.gvColCustodianFee.Name = "gvColCustodianFee"
        Me.gvColCustodianFee.Visible = True
        Me.gvColCustodianFee.Width = 89
        '
        'gvColBrokerageFee
        '
        Me.gvColBrokerageFee.Caption = "gvColBrokerageFee"
        Me.gvColBrokerageFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBrokerageFee.FieldName = "BrokerageFee"
        Me.gvColBrokerageFee.MinWidth = 23
        Me.gvColBrokerageFee.Name = "gvColBrokerageFee"
        Me.gvColBrokerageFee.Visible = True
        Me.gvColBrokerageFee.Width = 89
        '
        'gvColDistriInc
        '
        Me.gvColDistriInc.Caption = "gvColDistriInc"
        Me.gvColDistriInc.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDistriInc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDistriInc.FieldName = "DistriInc"
        Me.gvColDistriInc.MinWidth = 23
        Me.gvColDistriInc.Name = "gvColDistriInc"
        Me.gvColDistriInc.Visible = True
        Me.gvColDistriInc.Width = 89
        '
        'gvColBankCharges
        '
        Me.gvColBankCharges.Caption = "gvColBankCharges"
        Me.gvColBankCharges.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBankCharges.FieldName = "BankCharges"
        Me.gvColBankCharges.MinWidth = 23
        Me.gvColBankCharges.Name = "gvColBankCharges"
        Me.gvColBankCharges.Visible = True
        Me.gvColBankCharges.Width = 89
        '
        'gvColCDSTransfer
        '
        Me.gvColCDSTransfer.Caption = "gvColCDSTransfer"
        Me.gvColCDSTransfer.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCDSTransfer.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCDSTransfer.FieldName = "CDSTransfer"
        Me.gvColCDSTransfer.MinWidth = 23
        Me.gvColCDSTransfer.Name = "gvColCDSTransfer"
        Me.gvColCDSTransfer.Visible = True
        Me.gvColCDSTransfer.Width = 89
        '
        'gvColOthCharges1
        '
        Me.gvColOthCharges1.Caption = "gvColOthCharges1"
        Me.gvColOthCharges1.DisplayFormat.FormatString = "{0:n}"
        Me.gvColOthCharges1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOthCharges1.FieldName = "OthCharges1"
        Me.gvColOthCharges1.MinWidth = 23
        Me.gvColOthCharges1.Name = "gvColOthCharges1"
        Me.gvColOthCharges1.Visible = True
        Me.gvColOthCharges1.Width = 89
        '
        'gvColOthCharges2
        '
        Me.gvColOthCharges2.Caption = "gvColOthCharges2"
        Me.gvColOthCharges2.DisplayFormat.FormatString = "{0:n}"
        Me.gvColOthCharges2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOthCharges2.FieldName = "OthCharges2"
        Me.gvColOthCharges2.MinWidth = 23
        Me.gvColOthCharges2.Name = "gvColOthCharges2"
        Me.gvColOthCharges2.Visible = True
        Me.gvColOthCharges2.Width = 89
        '
        'gvColOthCharges3
        '
        Me.gvColOthCharges3.Caption = "gvColOthCharges3"
        Me.gvColOthCharges3.DisplayFormat.FormatString = "{0:n2}"
        Me.gvColOthCharges3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOthCharges3.FieldName = "OthCharges3"
        Me.gvColOthCharges3.MinWidth = 25
        Me.gvColOthCharges3.Name = "gvColOthCharges3"
        Me.gvColOthCharges3.Visible = True
        Me.gvColOthCharges3.Width = 87
        '
        'gvColLicenseFee
        '
        Me.gvColLicenseFee.Caption = "gvColLicenseFee"
        Me.gvColLicenseFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColLicenseFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLicenseFee.FieldName = "LicenseFee"
        Me.gvColLicenseFee.MinWidth = 23
        Me.gvColLicenseFee.Name = "gvColLicenseFee"
        Me.gvColLicenseFee.Visible = True
        Me.gvColLicenseFee.Width = 89
        '
        'gvColPerformanceFee
        '
        Me.gvColPerformanceFee.Caption = "gvColPerformanceFee"
        Me.gvColPerformanceFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColPerformanceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPerformanceFee.FieldName = "PerformanceFee"
        Me.gvColPerformanceFee.MinWidth = 23
        Me.gvColPerformanceFee.Name = "gvColPerformanceFee"
        Me.gvColPerformanceFee.Visible = True
        Me.gvColPerformanceFee.Width = 89
        '
        'gvColAUMCharges1
        '
        Me.gvColAUMCharges1.Caption = "gvColAUMCharges1"
        Me.gvColAUMCharges1.DisplayFormat.FormatString = "{0:n2}"
        Me.gvColAUMCharges1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAUMCharges1.FieldName = "AUMCharges1"
        Me.gvColAUMCharges1.MinWidth = 25
        Me.gvColAUMCharges1.Name = "gvColAUMCharges1"
        Me.gvColAUMCharges1.Visible = True
        Me.gvColAUMCharges1.Width = 77
        '
        'gvColAUMCharges2
        '
        Me.gvColAUMCharges2.Caption = "gvColAUMCharges2"
        Me.gvColAUMCharges2.DisplayFormat.FormatString = "{0:n2}"
        Me.gvColAUMCharges2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAUMCharges2.FieldName = "AUMCharges2"
        Me.gvColAUMCharges2.MinWidth = 25
        Me.gvColAUMCharges2.Name = "gvColAUMCharges2"
        Me.gvColAUMCharges2.Visible = True
        Me.gvColAUMCharges2.Width = 61
        '
        'gridBandGSTPayment
        '
        Me.gridBandGSTPayment.Caption = "gridBandGSTPayment"
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTMngFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTTrusteeFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTAuditorFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTCustFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTBroFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTBankCharges)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTOthCharges1)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTOthCharges2)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTOthCharges3)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTLicenseFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTPerformanceFee)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTAUMCharges2)
        Me.gridBandGSTPayment.Columns.Add(Me.gvGSTAUMCharges1)
        Me.gridBandGSTPayment.MinWidth = 12
        Me.gridBandGSTPayment.Name = "gridBandGSTPayment"
        Me.gridBandGSTPayment.VisibleIndex = 2
        Me.gridBandGSTPayment.Width = 1152
        '
        'gvGSTMngFee
        '
        Me.gvGSTMngFee.Caption = "gvGSTMngFee"
        Me.gvGSTMngFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTMngFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTMngFee.FieldName = "GSTMngFee"
        Me.gvGSTMngFee.MinWidth = 23
        Me.gvGSTMngFee.Name = "gvGSTMngFee"
        Me.gvGSTMngFee.Visible = True
        Me.gvGSTMngFee.Width = 87
        '
        'gvGSTTrusteeFee
        '
        Me.gvGSTTrusteeFee.Caption = "gvGSTTrusteeFee"
        Me.gvGSTTrusteeFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTTrusteeFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTTrusteeFee.FieldName = "GSTTrusteeFee"
        Me.gvGSTTrusteeFee.MinWidth = 23
        Me.gvGSTTrusteeFee.Name = "gvGSTTrusteeFee"
        Me.gvGSTTrusteeFee.Visible = True
        Me.gvGSTTrusteeFee.Width = 87
        '
        'gvGSTAuditorFee
        '
        Me.gvGSTAuditorFee.Caption = "gvGSTAuditorFee"
        Me.gvGSTAuditorFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTAuditorFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTAuditorFee.FieldName = "GSTAuditorFee"
        Me.gvGSTAuditorFee.MinWidth = 23
        Me.gvGSTAuditorFee.Name = "gvGSTAuditorFee"
        Me.gvGSTAuditorFee.Visible = True
        Me.gvGSTAuditorFee.Width = 87
        '
        'gvGSTCustFee
        '
        Me.gvGSTCustFee.Caption = "gvGSTCustFee"
        Me.gvGSTCustFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTCustFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTCustFee.FieldName = "GSTCustodianFee"
        Me.gvGSTCustFee.MinWidth = 23
        Me.gvGSTCustFee.Name = "gvGSTCustFee"
        Me.gvGSTCustFee.Visible = True
        Me.gvGSTCustFee.Width = 87
        '
        'gvGSTBroFee
        '
        Me.gvGSTBroFee.Caption = "gvGSTBroFee"
        Me.gvGSTBroFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTBroFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTBroFee.FieldName = "GSTBrokerageFee"
        Me.gvGSTBroFee.MinWidth = 23
        Me.gvGSTBroFee.Name = "gvGSTBroFee"
        Me.gvGSTBroFee.Visible = True
        Me.gvGSTBroFee.Width = 87
        '
        'gvGSTBankCharges
        '
        Me.gvGSTBankCharges.Caption = "gvGSTBankCharges"
        Me.gvGSTBankCharges.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTBankCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTBankCharges.FieldName = "GSTBankCharges"
        Me.gvGSTBankCharges.MinWidth = 23
        Me.gvGSTBankCharges.Name = "gvGSTBankCharges"
        Me.gvGSTBankCharges.Visible = True
        Me.gvGSTBankCharges.Width = 87
        '
        'gvGSTOthCharges1
        '
        Me.gvGSTOthCharges1.Caption = "gvGSTOthCharges1"
        Me.gvGSTOthCharges1.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTOthCharges1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTOthCharges1.FieldName = "GSTOthCharges1"
        Me.gvGSTOthCharges1.MinWidth = 23
        Me.gvGSTOthCharges1.Name = "gvGSTOthCharges1"
        Me.gvGSTOthCharges1.Visible = True
        Me.gvGSTOthCharges1.Width = 87
        '
        'gvGSTOthCharges2
        '
        Me.gvGSTOthCharges2.Caption = "gvGSTOthCharges2"
        Me.gvGSTOthCharges2.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTOthCharges2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTOthCharges2.FieldName = "GSTOthCharges2"
        Me.gvGSTOthCharges2.MinWidth = 23
        Me.gvGSTOthCharges2.Name = "gvGSTOthCharges2"
        Me.gvGSTOthCharges2.Visible = True
        Me.gvGSTOthCharges2.Width = 87
        '
        'gvGSTOthCharges3
        '
        Me.gvGSTOthCharges3.Caption = "gvGSTOthCharges3"
        Me.gvGSTOthCharges3.DisplayFormat.FormatString = "{0:n2}"
        Me.gvGSTOthCharges3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTOthCharges3.FieldName = "GSTOthCharges3"
        Me.gvGSTOthCharges3.MinWidth = 25
        Me.gvGSTOthCharges3.Name = "gvGSTOthCharges3"
        Me.gvGSTOthCharges3.Visible = True
        Me.gvGSTOthCharges3.Width = 94
        '
        'gvGSTLicenseFee
        '
        Me.gvGSTLicenseFee.Caption = "gvGSTLicenseFee"
        Me.gvGSTLicenseFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTLicenseFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTLicenseFee.FieldName = "GSTLicenseFee"
        Me.gvGSTLicenseFee.MinWidth = 23
        Me.gvGSTLicenseFee.Name = "gvGSTLicenseFee"
        Me.gvGSTLicenseFee.Visible = True
        Me.gvGSTLicenseFee.Width = 87
        '
        'gvGSTPerformanceFee
        '
        Me.gvGSTPerformanceFee.Caption = "gvGSTPerformanceFee"
        Me.gvGSTPerformanceFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvGSTPerformanceFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTPerformanceFee.FieldName = "GSTPerformanceFee"
        Me.gvGSTPerformanceFee.MinWidth = 23
        Me.gvGSTPerformanceFee.Name = "gvGSTPerformanceFee"
        Me.gvGSTPerformanceFee.Visible = True
        Me.gvGSTPerformanceFee.Width = 87
        '
        'gvGSTAUMCharges2
        '
        Me.gvGSTAUMCharges2.Caption = "gvGSTAUMCharges2"
        Me.gvGSTAUMCharges2.DisplayFormat.FormatString = "{0:n2}"
        Me.gvGSTAUMCharges2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTAUMCharges2.FieldName = "GSTAUMCharges2"
        Me.gvGSTAUMCharges2.MinWidth = 25
        Me.gvGSTAUMCharges2.Name = "gvGSTAUMCharges2"
        Me.gvGSTAUMCharges2.Visible = True
        Me.gvGSTAUMCharges2.Width = 94
        '
        'gvGSTAUMCharges1
        '
        Me.gvGSTAUMCharges1.Caption = "gvGSTAUMCharges1"
        Me.gvGSTAUMCharges1.DisplayFormat.FormatString = "{0:n2}"
        Me.gvGSTAUMCharges1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvGSTAUMCharges1.FieldName = "GSTAUMCharges1"
        Me.gvGSTAUMCharges1.MinWidth = 25
        Me.gvGSTAUMCharges1.Name = "gvGSTAUMCharges1"
        Me.gvGSTAUMCharges1.Visible = True
        Me.gvGSTAUMCharges1.Width = 94
        '
        'GridView1
        '
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.GridUPPayment
        Me.GridView1.Name = "GridView1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GridUPPayment)
        Me.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Panel2.Controls.Add(Me.pFooter)
        Me.Panel2.Controls.Add(Me.grpDate)
        Me.Panel2.Controls.Add(Me.PnHeader)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1132, 680)
        Me.Panel2.TabIndex = 8
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1132, 62)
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
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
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
        'FormUnitPricingPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1132, 680)
        Me.Controls.Add(Me.Panel2)
        Me.IconOptions.Icon = CType(resources.GetObject("FormUnitPricingPayment.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormUnitPricingPayment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingPayment"
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDate.ResumeLayout(False)
        Me.grpDate.PerformLayout()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUTFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GridUPPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewUPPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripButtonNew As ToolStripButton
    Friend WithEvents grpDate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripButtonRefresh As ToolStripButton
    Friend WithEvents ToolStripButtonEdit As ToolStripButton
    Friend WithEvents ToolStripButtonDelete As ToolStripButton
    Friend WithEvents ToolStripButtonExcel As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents GridUPPayment As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewUPPayment As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents FundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AuditorFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BrokerageFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CustodianFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents MngFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents MngRebate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Taxation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents TrusteeFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents FundName2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DistriInc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BankCharges As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CDSTransfer As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColMngFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColMngRebate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTrusteeFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTaxation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColAuditorFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColCustodianFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColBrokerageFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDistriInc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColBankCharges As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColCDSTransfer As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTMngFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTTrusteeFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTAuditorFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTCustFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTBroFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTBankCharges As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColOthCharges1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColOthCharges2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTOthCharges1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTOthCharges2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColLicenseFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTLicenseFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LblUTFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboUTFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gvColPerformanceFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTPerformanceFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColOthCharges3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColAUMCharges1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColAUMCharges2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTOthCharges3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTAUMCharges2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvGSTAUMCharges1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBandFund As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandUPricingPayment As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBandGSTPayment As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
