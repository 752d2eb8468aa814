<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingFundIncomeDist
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingFundIncomeDist))
        Me.xtcUPInput = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpUPInput = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridUPInput = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewFIDInput = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColExDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColPayDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEventID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDescription = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDistType = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDistNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColGrossDistPU = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDistPerUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTotalUnits = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColReinvestAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDividendEqualization = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTotalDistribution = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTaxableIncome = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColLocalTaxation = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColForeignTaxation = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColNonAllowableExp = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColNonTaxableInc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColNetDistAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColExPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColCumPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColNAVBeforeDistribution = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColNAVAfterDistribution = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColWTHTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColWTHTaxAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColWTHTaxUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColUnitSplitFactor = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColKeyInDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColKeyInBy = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSupplierCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColEntitleDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColReinvestDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColReinvestUnit = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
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
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.xtcUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcUPInput.SuspendLayout()
        Me.xtpUPInput.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridUPInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewFIDInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.grpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDate.SuspendLayout()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xtcUPInput
        '
        Me.xtcUPInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcUPInput.Location = New System.Drawing.Point(0, 0)
        Me.xtcUPInput.Name = "xtcUPInput"
        Me.xtcUPInput.SelectedTabPage = Me.xtpUPInput
        Me.xtcUPInput.Size = New System.Drawing.Size(1115, 431)
        Me.xtcUPInput.TabIndex = 5
        Me.xtcUPInput.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpUPInput})
        '
        'xtpUPInput
        '
        Me.xtpUPInput.Controls.Add(Me.Panel2)
        Me.xtpUPInput.Name = "xtpUPInput"
        Me.xtpUPInput.Size = New System.Drawing.Size(1113, 408)
        Me.xtpUPInput.Text = "xtpUPInput"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1113, 408)
        Me.Panel2.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelControl2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PnHeader, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1113, 408)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridUPInput)
        Me.PanelControl2.Controls.Add(Me.MemoEdit1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(3, 137)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1107, 255)
        Me.PanelControl2.TabIndex = 4
        '
        'GridUPInput
        '
        Me.GridUPInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridUPInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUPInput.Location = New System.Drawing.Point(2, 2)
        Me.GridUPInput.MainView = Me.BandedGridViewFIDInput
        Me.GridUPInput.Margin = New System.Windows.Forms.Padding(0)
        Me.GridUPInput.Name = "GridUPInput"
        Me.GridUPInput.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.GridUPInput.Size = New System.Drawing.Size(936, 251)
        Me.GridUPInput.TabIndex = 2
        Me.GridUPInput.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewFIDInput})
        '
        'BandedGridViewFIDInput
        '
        Me.BandedGridViewFIDInput.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridViewFIDInput.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColEventID, Me.gvColDescription, Me.gvColDistType, Me.gvColDistNo, Me.gvColFundCode, Me.gvColSupplierCode, Me.gvColEntitleDate, Me.gvColExDate, Me.gvColPayDate, Me.gvColReinvestDate, Me.gvColGrossDistPU, Me.gvColDistPerUnit, Me.gvColTotalUnits, Me.gvColTaxRate, Me.gvColReinvestAmt, Me.gvColDividendEqualization, Me.gvColTotalDistribution, Me.gvColTaxableIncome, Me.gvColLocalTaxation, Me.gvColForeignTaxation, Me.gvColNonAllowableExp, Me.gvColNonTaxableInc, Me.gvColNetDistAmount, Me.gvColExPrice, Me.gvColCumPrice, Me.gvColNAVBeforeDistribution, Me.gvColNAVAfterDistribution, Me.gvColWTHTaxRate, Me.gvColWTHTaxAmt, Me.gvColWTHTaxUnit, Me.gvColReinvestUnit, Me.gvColUnitSplitFactor, Me.gvColKeyInDate, Me.gvColKeyInBy})
        Me.BandedGridViewFIDInput.CustomizationFormBounds = New System.Drawing.Rectangle(1213, 587, 225, 209)
        Me.BandedGridViewFIDInput.GridControl = Me.GridUPInput
        Me.BandedGridViewFIDInput.Name = "BandedGridViewFIDInput"
        Me.BandedGridViewFIDInput.OptionsView.ColumnAutoWidth = False
        Me.BandedGridViewFIDInput.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.BandedGridViewFIDInput.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Columns.Add(Me.gvColExDate)
        Me.GridBand2.Columns.Add(Me.gvColPayDate)
        Me.GridBand2.Columns.Add(Me.gvColEventID)
        Me.GridBand2.Columns.Add(Me.gvColFundCode)
        Me.GridBand2.Columns.Add(Me.gvColSupplierCode)
        Me.GridBand2.Columns.Add(Me.gvColDescription)
        Me.GridBand2.Columns.Add(Me.gvColDistType)
        Me.GridBand2.Columns.Add(Me.gvColDistNo)
        Me.GridBand2.Columns.Add(Me.gvColGrossDistPU)
        Me.GridBand2.Columns.Add(Me.gvColDistPerUnit)
        Me.GridBand2.Columns.Add(Me.gvColTotalUnits)
        Me.GridBand2.Columns.Add(Me.gvColReinvestAmt)
        Me.GridBand2.Columns.Add(Me.gvColTaxRate)
        Me.GridBand2.Columns.Add(Me.gvColDividendEqualization)
        Me.GridBand2.Columns.Add(Me.gvColTotalDistribution)
        Me.GridBand2.Columns.Add(Me.gvColTaxableIncome)
        Me.GridBand2.Columns.Add(Me.gvColLocalTaxation)
        Me.GridBand2.Columns.Add(Me.gvColForeignTaxation)
        Me.GridBand2.Columns.Add(Me.gvColNonAllowableExp)
        Me.GridBand2.Columns.Add(Me.gvColNonTaxableInc)
        Me.GridBand2.Columns.Add(Me.gvColNetDistAmount)
        Me.GridBand2.Columns.Add(Me.gvColExPrice)
        Me.GridBand2.Columns.Add(Me.gvColCumPrice)
        Me.GridBand2.Columns.Add(Me.gvColNAVBeforeDistribution)
        Me.GridBand2.Columns.Add(Me.gvColNAVAfterDistribution)
        Me.GridBand2.Columns.Add(Me.gvColWTHTaxRate)
        Me.GridBand2.Columns.Add(Me.gvColWTHTaxAmt)
        Me.GridBand2.Columns.Add(Me.gvColWTHTaxUnit)
        Me.GridBand2.Columns.Add(Me.gvColUnitSplitFactor)
        Me.GridBand2.Columns.Add(Me.gvColKeyInDate)
        Me.GridBand2.Columns.Add(Me.gvColKeyInBy)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        Me.GridBand2.Width = 2653
        '
        'gvColExDate
        '
        Me.gvColExDate.Caption = "gvColExDate"
        Me.gvColExDate.DisplayFormat.FormatString = "d"
        Me.gvColExDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColExDate.FieldName = "ExDate"
        Me.gvColExDate.MinWidth = 21
        Me.gvColExDate.Name = "gvColExDate"
        Me.gvColExDate.OptionsColumn.AllowEdit = False
        Me.gvColExDate.Visible = True
        Me.gvColExDate.Width = 81
        '
        'gvColPayDate
        '
        Me.gvColPayDate.Caption = "gvColPayDate"
        Me.gvColPayDate.DisplayFormat.FormatString = "d"
        Me.gvColPayDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColPayDate.FieldName = "PaymentDate"
        Me.gvColPayDate.MinWidth = 21
        Me.gvColPayDate.Name = "gvColPayDate"
        Me.gvColPayDate.OptionsColumn.AllowEdit = False
        Me.gvColPayDate.Visible = True
        Me.gvColPayDate.Width = 81
        '
        'gvColEventID
        '
        Me.gvColEventID.Caption = "gvColEventID"
        Me.gvColEventID.FieldName = "qEventID"
        Me.gvColEventID.Name = "gvColEventID"
        Me.gvColEventID.OptionsColumn.AllowEdit = False
        Me.gvColEventID.Visible = True
        Me.gvColEventID.Width = 50
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.Width = 129
        '
        'gvColDescription
        '
        Me.gvColDescription.Caption = "gvColDescription"
        Me.gvColDescription.FieldName = "Description"
        Me.gvColDescription.Name = "gvColDescription"
        Me.gvColDescription.OptionsColumn.AllowEdit = False
        Me.gvColDescription.Visible = True
        Me.gvColDescription.Width = 50
        '
        'gvColDistType
        '
        Me.gvColDistType.Caption = "gvColDistType"
        Me.gvColDistType.FieldName = "DistType"
        Me.gvColDistType.Name = "gvColDistType"
        Me.gvColDistType.OptionsColumn.AllowEdit = False
        Me.gvColDistType.Visible = True
        Me.gvColDistType.Width = 50
        '
        'gvColDistNo
        '
        Me.gvColDistNo.Caption = "gvColDistNo"
        Me.gvColDistNo.FieldName = "DistNo"
        Me.gvColDistNo.Name = "gvColDistNo"
        Me.gvColDistNo.OptionsColumn.AllowEdit = False
        Me.gvColDistNo.Visible = True
        Me.gvColDistNo.Width = 50
        '
        'gvColGrossDistPU
        '
        Me.gvColGrossDistPU.Caption = "gvColGrossDistPU"
        Me.gvColGrossDistPU.DisplayFormat.FormatString = "n6"
        Me.gvColGrossDistPU.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGrossDistPU.FieldName = "GrossDistPerUnit"
        Me.gvColGrossDistPU.MinWidth = 10
        Me.gvColGrossDistPU.Name = "gvColGrossDistPU"
        Me.gvColGrossDistPU.OptionsColumn.AllowEdit = False
        Me.gvColGrossDistPU.OptionsColumn.ReadOnly = True
        Me.gvColGrossDistPU.Visible = True
        Me.gvColGrossDistPU.Width = 129
        '
        'gvColDistPerUnit
        '
        Me.gvColDistPerUnit.Caption = "gvColDistPerUnit"
        Me.gvColDistPerUnit.DisplayFormat.FormatString = "n6"
        Me.gvColDistPerUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDistPerUnit.FieldName = "DistributionPerUnit"
        Me.gvColDistPerUnit.MinWidth = 10
        Me.gvColDistPerUnit.Name = "gvColDistPerUnit"
        Me.gvColDistPerUnit.OptionsColumn.AllowEdit = False
        Me.gvColDistPerUnit.OptionsColumn.ReadOnly = True
        Me.gvColDistPerUnit.Visible = True
        Me.gvColDistPerUnit.Width = 129
        '
        'gvColTotalUnits
        '
        Me.gvColTotalUnits.Caption = "gvColTotalUnits"
        Me.gvColTotalUnits.DisplayFormat.FormatString = "n4"
        Me.gvColTotalUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTotalUnits.FieldName = "TotalUnits"
        Me.gvColTotalUnits.MinWidth = 10
        Me.gvColTotalUnits.Name = "gvColTotalUnits"
        Me.gvColTotalUnits.OptionsColumn.AllowEdit = False
        Me.gvColTotalUnits.OptionsColumn.ReadOnly = True
        Me.gvColTotalUnits.Visible = True
        Me.gvColTotalUnits.Width = 129
        '
        'gvColReinvestAmt
        '
        Me.gvColReinvestAmt.Caption = "gvColReinvestAmt"
        Me.gvColReinvestAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gvColReinvestAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColReinvestAmt.FieldName = "ReinvestAmt"
        Me.gvColReinvestAmt.MinWidth = 10
        Me.gvColReinvestAmt.Name = "gvColReinvestAmt"
        Me.gvColReinvestAmt.OptionsColumn.AllowEdit = False
        Me.gvColReinvestAmt.OptionsColumn.ReadOnly = True
        Me.gvColReinvestAmt.Visible = True
        Me.gvColReinvestAmt.Width = 129
        '
        'gvColTaxRate
        '
        Me.gvColTaxRate.Caption = "gvColTaxRate"
        Me.gvColTaxRate.DisplayFormat.FormatString = "n4"
        Me.gvColTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTaxRate.FieldName = "TaxRate"
        Me.gvColTaxRate.MinWidth = 10
        Me.gvColTaxRate.Name = "gvColTaxRate"
        Me.gvColTaxRate.OptionsColumn.AllowEdit = False
        Me.gvColTaxRate.OptionsColumn.ReadOnly = True
        Me.gvColTaxRate.Visible = True
        Me.gvColTaxRate.Width = 129
        '
        'gvColDividendEqualization
        '
        Me.gvColDividendEqualization.Caption = "gvColDividendEqualization"
        Me.gvColDividendEqualization.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDividendEqualization.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDividendEqualization.FieldName = "DividendEqualization"
        Me.gvColDividendEqualization.MinWidth = 10
        Me.gvColDividendEqualization.Name = "gvColDividendEqualization"
        Me.gvColDividendEqualization.OptionsColumn.AllowEdit = False
        Me.gvColDividendEqualization.OptionsColumn.ReadOnly = True
        Me.gvColDividendEqualization.Visible = True
        Me.gvColDividendEqualization.Width = 129
        '
        'gvColTotalDistribution
        '
        Me.gvColTotalDistribution.Caption = "gvColTotalDistribution"
        Me.gvColTotalDistribution.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTotalDistribution.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTotalDistribution.FieldName = "TotalDistribution"
        Me.gvColTotalDistribution.MinWidth = 10
        Me.gvColTotalDistribution.Name = "gvColTotalDistribution"
        Me.gvColTotalDistribution.OptionsColumn.AllowEdit = False
        Me.gvColTotalDistribution.OptionsColumn.ReadOnly = True
        Me.gvColTotalDistribution.Visible = True
        Me.gvColTotalDistribution.Width = 129
        '
        'gvColTaxableIncome
        '
        Me.gvColTaxableIncome.Caption = "gvColTaxableIncome"
        Me.gvColTaxableIncome.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTaxableIncome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTaxableIncome.FieldName = "TaxableIncome"
        Me.gvColTaxableIncome.MinWidth = 10
        Me.gvColTaxableIncome.Name = "gvColTaxableIncome"
        Me.gvColTaxableIncome.OptionsColumn.AllowEdit = False
        Me.gvColTaxableIncome.OptionsColumn.ReadOnly = True
        Me.gvColTaxableIncome.Visible = True
        Me.gvColTaxableIncome.Width = 129
        '
        'gvColLocalTaxation
        '
        Me.gvColLocalTaxation.Caption = "gvColLocalTaxation"
        Me.gvColLocalTaxation.DisplayFormat.FormatString = "{0:n}"
        Me.gvColLocalTaxation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLocalTaxation.FieldName = "LocalTaxation"
        Me.gvColLocalTaxation.MinWidth = 21
        Me.gvColLocalTaxation.Name = "gvColLocalTaxation"
        Me.gvColLocalTaxation.OptionsColumn.AllowEdit = False
        Me.gvColLocalTaxation.Visible = True
        Me.gvColLocalTaxation.Width = 81
        '
        'gvColForeignTaxation
        '
        Me.gvColForeignTaxation.Caption = "gvColForeignTaxation"
        Me.gvColForeignTaxation.FieldName = "ForeignTaxation"
        Me.gvColForeignTaxation.Name = "gvColForeignTaxation"
        Me.gvColForeignTaxation.OptionsColumn.AllowEdit = False
        Me.gvColForeignTaxation.Visible = True
        Me.gvColForeignTaxation.Width = 50
        '
        'gvColNonAllowableExp
        '
        Me.gvColNonAllowableExp.Caption = "gvColNonAllowableExp"
        Me.gvColNonAllowableExp.FieldName = "NonAllowableExp"
        Me.gvColNonAllowableExp.Name = "gvColNonAllowableExp"
        Me.gvColNonAllowableExp.OptionsColumn.AllowEdit = False
        Me.gvColNonAllowableExp.Visible = True
        Me.gvColNonAllowableExp.Width = 50
        '
        'gvColNonTaxableInc
        '
        Me.gvColNonTaxableInc.Caption = "gvColNonTaxableInc"
        Me.gvColNonTaxableInc.FieldName = "NonTaxableInc"
        Me.gvColNonTaxableInc.Name = "gvColNonTaxableInc"
        Me.gvColNonTaxableInc.OptionsColumn.AllowEdit = False
        Me.gvColNonTaxableInc.Visible = True
        Me.gvColNonTaxableInc.Width = 50
        '
        'gvColNetDistAmount
        '
        Me.gvColNetDistAmount.Caption = "gvColNetDistAmount"
        Me.gvColNetDistAmount.FieldName = "NetDistAmount"
        Me.gvColNetDistAmount.Name = "gvColNetDistAmount"
        Me.gvColNetDistAmount.OptionsColumn.AllowEdit = False
        Me.gvColNetDistAmount.Visible = True
        Me.gvColNetDistAmount.Width = 50
        '
        'gvColExPrice
        '
        Me.gvColExPrice.Caption = "gvColExPrice"
        Me.gvColExPrice.FieldName = "ExPrice"
        Me.gvColExPrice.Name = "gvColExPrice"
        Me.gvColExPrice.OptionsColumn.AllowEdit = False
        Me.gvColExPrice.Visible = True
        Me.gvColExPrice.Width = 50
        '
        'gvColCumPrice
        '
        Me.gvColCumPrice.Caption = "gvColCumPrice"
        Me.gvColCumPrice.FieldName = "CumPrice"
        Me.gvColCumPrice.Name = "gvColCumPrice"
        Me.gvColCumPrice.OptionsColumn.AllowEdit = False
        Me.gvColCumPrice.Visible = True
        Me.gvColCumPrice.Width = 50
        '
        'gvColNAVBeforeDistribution
        '
        Me.gvColNAVBeforeDistribution.Caption = "gvColNAVBeforeDistribution"
        Me.gvColNAVBeforeDistribution.FieldName = "NAVBeforeDistribution"
        Me.gvColNAVBeforeDistribution.Name = "gvColNAVBeforeDistribution"
        Me.gvColNAVBeforeDistribution.OptionsColumn.AllowEdit = False
        Me.gvColNAVBeforeDistribution.Visible = True
        Me.gvColNAVBeforeDistribution.Width = 50
        '
        'gvColNAVAfterDistribution
        '
        Me.gvColNAVAfterDistribution.Caption = "gvColNAVAfterDistribution"
        Me.gvColNAVAfterDistribution.DisplayFormat.FormatString = "n4"
        Me.gvColNAVAfterDistribution.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNAVAfterDistribution.FieldName = "NAVAfterDistribution"
        Me.gvColNAVAfterDistribution.MinWidth = 21
        Me.gvColNAVAfterDistribution.Name = "gvColNAVAfterDistribution"
        Me.gvColNAVAfterDistribution.OptionsColumn.AllowEdit = False
        Me.gvColNAVAfterDistribution.Visible = True
        Me.gvColNAVAfterDistribution.Width = 81
        '
        'gvColWTHTaxRate
        '
        Me.gvColWTHTaxRate.Caption = "gvColWTHTaxRate"
        Me.gvColWTHTaxRate.FieldName = "WTHTaxRate"
        Me.gvColWTHTaxRate.Name = "gvColWTHTaxRate"
        Me.gvColWTHTaxRate.OptionsColumn.AllowEdit = False
        Me.gvColWTHTaxRate.Visible = True
        Me.gvColWTHTaxRate.Width = 50
        '
        'gvColWTHTaxAmt
        '
        Me.gvColWTHTaxAmt.Caption = "gvColWTHTaxAmt"
        Me.gvColWTHTaxAmt.FieldName = "WTHTaxAmt"
        Me.gvColWTHTaxAmt.Name = "gvColWTHTaxAmt"
        Me.gvColWTHTaxAmt.OptionsColumn.AllowEdit = False
        Me.gvColWTHTaxAmt.Visible = True
        Me.gvColWTHTaxAmt.Width = 50
        '
        'gvColWTHTaxUnit
        '
        Me.gvColWTHTaxUnit.Caption = "gvColWTHTaxUnit"
        Me.gvColWTHTaxUnit.FieldName = "WTHTaxUnit"
        Me.gvColWTHTaxUnit.Name = "gvColWTHTaxUnit"
        Me.gvColWTHTaxUnit.OptionsColumn.AllowEdit = False
        Me.gvColWTHTaxUnit.Visible = True
        Me.gvColWTHTaxUnit.Width = 50
        '
        'gvColUnitSplitFactor
        '
        Me.gvColUnitSplitFactor.Caption = "gvColUnitSplitFactor"
        Me.gvColUnitSplitFactor.FieldName = "UnitSplitFactor"
        Me.gvColUnitSplitFactor.MinWidth = 10
        Me.gvColUnitSplitFactor.Name = "gvColUnitSplitFactor"
        Me.gvColUnitSplitFactor.OptionsColumn.AllowEdit = False
        Me.gvColUnitSplitFactor.Visible = True
        Me.gvColUnitSplitFactor.Width = 58
        '
        'gvColKeyInDate
        '
        Me.gvColKeyInDate.Caption = "gvColKeyInDate"
        Me.gvColKeyInDate.DisplayFormat.FormatString = "d"
        Me.gvColKeyInDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColKeyInDate.FieldName = "LastKeyInDate"
        Me.gvColKeyInDate.Name = "gvColKeyInDate"
        Me.gvColKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvColKeyInDate.Visible = True
        Me.gvColKeyInDate.Width = 162
        '
        'gvColKeyInBy
        '
        Me.gvColKeyInBy.Caption = "gvColKeyInBy"
        Me.gvColKeyInBy.FieldName = "LastKeyInBy"
        Me.gvColKeyInBy.Name = "gvColKeyInBy"
        Me.gvColKeyInBy.OptionsColumn.AllowEdit = False
        Me.gvColKeyInBy.Visible = True
        Me.gvColKeyInBy.Width = 173
        '
        'gvColSupplierCode
        '
        Me.gvColSupplierCode.Caption = "gvColSupplierCode"
        Me.gvColSupplierCode.FieldName = "SupplierCode"
        Me.gvColSupplierCode.Name = "gvColSupplierCode"
        Me.gvColSupplierCode.OptionsColumn.AllowEdit = False
        Me.gvColSupplierCode.Visible = True
        '
        'gvColEntitleDate
        '
        Me.gvColEntitleDate.Caption = "gvColEntitleDate"
        Me.gvColEntitleDate.FieldName = "EntitlementDate"
        Me.gvColEntitleDate.Name = "gvColEntitleDate"
        Me.gvColEntitleDate.OptionsColumn.AllowEdit = False
        Me.gvColEntitleDate.Visible = True
        Me.gvColEntitleDate.Width = 50
        '
        'gvColReinvestDate
        '
        Me.gvColReinvestDate.Caption = "gvColReinvestDate"
        Me.gvColReinvestDate.DisplayFormat.FormatString = "d"
        Me.gvColReinvestDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColReinvestDate.FieldName = "ReInvestDate"
        Me.gvColReinvestDate.Name = "gvColReinvestDate"
        Me.gvColReinvestDate.OptionsColumn.AllowEdit = False
        Me.gvColReinvestDate.Width = 50
        '
        'gvColReinvestUnit
        '
        Me.gvColReinvestUnit.Caption = "gvColReinvestUnit"
        Me.gvColReinvestUnit.FieldName = "ReinvestUnit"
        Me.gvColReinvestUnit.Name = "gvColReinvestUnit"
        Me.gvColReinvestUnit.OptionsColumn.AllowEdit = False
        Me.gvColReinvestUnit.Width = 50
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
        Me.MemoEdit1.Location = New System.Drawing.Point(938, 2)
        Me.MemoEdit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.MemoEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Size = New System.Drawing.Size(167, 251)
        Me.MemoEdit1.TabIndex = 65
        Me.MemoEdit1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.grpDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1113, 60)
        Me.Panel3.TabIndex = 0
        '
        'grpDate
        '
        Me.grpDate.Controls.Add(Me.BtnImport)
        Me.grpDate.Controls.Add(Me.LblValueDate)
        Me.grpDate.Controls.Add(Me.DateEditValueDate)
        Me.grpDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDate.Location = New System.Drawing.Point(0, 0)
        Me.grpDate.Name = "grpDate"
        Me.grpDate.Size = New System.Drawing.Size(1113, 60)
        Me.grpDate.TabIndex = 10
        Me.grpDate.Text = "grpDate"
        '
        'BtnImport
        '
        Me.BtnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnImport.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Download
        Me.BtnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImport.Location = New System.Drawing.Point(1014, 23)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(97, 35)
        Me.BtnImport.TabIndex = 11
        Me.BtnImport.Text = "BtnImport"
        Me.BtnImport.Visible = False
        '
        'LblValueDate
        '
        Me.LblValueDate.Location = New System.Drawing.Point(25, 33)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(62, 13)
        Me.LblValueDate.TabIndex = 9
        Me.LblValueDate.Text = "LblValueDate"
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(120, 30)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(150, 20)
        Me.DateEditValueDate.TabIndex = 0
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripSeparator4, Me.ToolStripButtonRefresh, Me.ToolStripButtonEdit, Me.ToolStripButtonDelete, Me.ToolStripButtonExcel, Me.ToolStripSeparator5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 110)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip2.Size = New System.Drawing.Size(1113, 25)
        Me.ToolStrip2.TabIndex = 1
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.Image = CType(resources.GetObject("ToolStripButtonNew.Image"), System.Drawing.Image)
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(137, 22)
        Me.ToolStripButtonNew.Text = "ToolStripButtonNew"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRefresh
        '
        Me.ToolStripButtonRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRefresh.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
        Me.ToolStripButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefresh.Name = "ToolStripButtonRefresh"
        Me.ToolStripButtonRefresh.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripButtonRefresh.Text = "Refresh"
        '
        'ToolStripButtonEdit
        '
        Me.ToolStripButtonEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEdit.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Edit_S
        Me.ToolStripButtonEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEdit.Name = "ToolStripButtonEdit"
        Me.ToolStripButtonEdit.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripButtonEdit.Text = "Edit"
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDelete.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Delete_S
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripButtonDelete.Text = "Delete"
        '
        'ToolStripButtonExcel
        '
        Me.ToolStripButtonExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonExcel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Excel_S
        Me.ToolStripButtonExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExcel.Name = "ToolStripButtonExcel"
        Me.ToolStripButtonExcel.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripButtonExcel.Text = "Excel"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(3, 3)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1107, 43)
        Me.PnHeader.TabIndex = 65
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(29, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 4
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 14)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'FormUnitPricingFundIncomeDist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1115, 431)
        Me.Controls.Add(Me.xtcUPInput)
        Me.Name = "FormUnitPricingFundIncomeDist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingFundIncomeDistribution"
        CType(Me.xtcUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcUPInput.ResumeLayout(False)
        Me.xtpUPInput.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridUPInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewFIDInput, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xtcUPInput As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpUPInput As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridUPInput As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewFIDInput As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gvColExDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColPayDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColGrossDistPU As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTotalUnits As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDistPerUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTaxRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColNAVAfterDistribution As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColReinvestAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDividendEqualization As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTotalDistribution As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTaxableIncome As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColLocalTaxation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColUnitSplitFactor As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColKeyInDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColKeyInBy As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents grpDate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColEventID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDescription As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDistType As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDistNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColEntitleDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColReinvestDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColForeignTaxation As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColNonAllowableExp As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColNonTaxableInc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColNetDistAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColExPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColCumPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColNAVBeforeDistribution As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColWTHTaxRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColWTHTaxAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColWTHTaxUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColReinvestUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColSupplierCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
End Class
