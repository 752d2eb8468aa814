<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPExeCorpEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPExeCorpEvt))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpControlProcessInfo = New DevExpress.XtraEditors.GroupControl()
        Me.btnCorpRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.LblExeTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtExDate = New DevExpress.XtraEditors.DateEdit()
        Me.GridControlExeCorpEvt = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridViewCorpEvt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandCorpEvt = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColEvtID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColExeDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColStockName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTranDesc = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColReinvestmentPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandRatioDiv = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColRemarks = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColRatio = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDivRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTEDivRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColOthDivFeeRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandRights = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColRightsCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColExePrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBandMisc = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gvColTBasis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColDeclareDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSelectDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvColSettleCurr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.btnGenFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GrpControlProcessInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpControlProcessInfo.SuspendLayout()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtExDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlExeCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.GrpControlProcessInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1108, 186)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(352, 2)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(754, 182)
        Me.PanelControl2.TabIndex = 1
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnBatchUpload)
        Me.PanelControl3.Controls.Add(Me.btnGenFile)
        Me.PanelControl3.Controls.Add(Me.btnDelete)
        Me.PanelControl3.Controls.Add(Me.btnGenerate)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(261, 2)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(491, 178)
        Me.PanelControl3.TabIndex = 5
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.Image = My.Resources.Resources.Fendaren_Delete
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelete.Location = New System.Drawing.Point(248, 105)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(117, 69)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "btnDelete"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = My.Resources.Resources.Fendaren_Process
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGenerate.Location = New System.Drawing.Point(371, 105)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(117, 69)
        Me.btnGenerate.TabIndex = 4
        Me.btnGenerate.Text = "btnGenerate"
        '
        'GrpControlProcessInfo
        '
        Me.GrpControlProcessInfo.Controls.Add(Me.btnCorpRefresh)
        Me.GrpControlProcessInfo.Controls.Add(Me.cmbCycle)
        Me.GrpControlProcessInfo.Controls.Add(Me.LblCycle)
        Me.GrpControlProcessInfo.Controls.Add(Me.LblExeTradeDate)
        Me.GrpControlProcessInfo.Controls.Add(Me.dtExDate)
        Me.GrpControlProcessInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpControlProcessInfo.Location = New System.Drawing.Point(2, 2)
        Me.GrpControlProcessInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpControlProcessInfo.Name = "GrpControlProcessInfo"
        Me.GrpControlProcessInfo.Size = New System.Drawing.Size(350, 182)
        Me.GrpControlProcessInfo.TabIndex = 0
        Me.GrpControlProcessInfo.Text = "GrpControlProcessInfo"
        '
        'btnCorpRefresh
        '
        Me.btnCorpRefresh.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCorpRefresh.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnCorpRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCorpRefresh.Location = New System.Drawing.Point(153, 102)
        Me.btnCorpRefresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCorpRefresh.Name = "btnCorpRefresh"
        Me.btnCorpRefresh.Size = New System.Drawing.Size(117, 69)
        Me.btnCorpRefresh.TabIndex = 3
        Me.btnCorpRefresh.Text = "btnCorpRefresh"
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(153, 71)
        Me.cmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCycle.Properties.DropDownRows = 8
        Me.cmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCycle.Properties.HotTrackItems = False
        Me.cmbCycle.Properties.NullText = ""
        Me.cmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCycle.Size = New System.Drawing.Size(117, 22)
        Me.cmbCycle.TabIndex = 2
        '
        'LblCycle
        '
        Me.LblCycle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LblCycle.Location = New System.Drawing.Point(20, 75)
        Me.LblCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(46, 16)
        Me.LblCycle.TabIndex = 33
        Me.LblCycle.Text = "LblCycle"
        '
        'LblExeTradeDate
        '
        Me.LblExeTradeDate.Location = New System.Drawing.Point(20, 43)
        Me.LblExeTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblExeTradeDate.Name = "LblExeTradeDate"
        Me.LblExeTradeDate.Size = New System.Drawing.Size(96, 16)
        Me.LblExeTradeDate.TabIndex = 32
        Me.LblExeTradeDate.Text = "LblExeTradeDate"
        '
        'dtExDate
        '
        Me.dtExDate.EditValue = Nothing
        Me.dtExDate.Location = New System.Drawing.Point(153, 39)
        Me.dtExDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtExDate.Name = "dtExDate"
        Me.dtExDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtExDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtExDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtExDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtExDate.Size = New System.Drawing.Size(164, 22)
        Me.dtExDate.TabIndex = 1
        '
        'GridControlExeCorpEvt
        '
        Me.GridControlExeCorpEvt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlExeCorpEvt.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlExeCorpEvt.Location = New System.Drawing.Point(0, 186)
        Me.GridControlExeCorpEvt.MainView = Me.BandedGridViewCorpEvt
        Me.GridControlExeCorpEvt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlExeCorpEvt.Name = "GridControlExeCorpEvt"
        Me.GridControlExeCorpEvt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControlExeCorpEvt.Size = New System.Drawing.Size(1108, 429)
        Me.GridControlExeCorpEvt.TabIndex = 1
        Me.GridControlExeCorpEvt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewCorpEvt})
        '
        'BandedGridViewCorpEvt
        '
        Me.BandedGridViewCorpEvt.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandCorpEvt, Me.GridBandRatioDiv, Me.GridBandRights, Me.GridBandMisc})
        Me.BandedGridViewCorpEvt.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gvColSelect, Me.gvColEvtID, Me.gvColStockCode, Me.gvColStockName, Me.gvColTrnCode, Me.gvColTranDesc, Me.gvColDeclareDate, Me.gvColExeDate, Me.gvColTBasis, Me.gvColRightsCode, Me.gvColExePrice, Me.gvColRatio, Me.gvColDivRate, Me.gvColTEDivRate, Me.gvColTaxRate, Me.gvColOthDivFeeRate, Me.gvColRemarks, Me.gvColStatus, Me.gvColSelectDate, Me.gvColReinvestmentPrice, Me.gvColSettleCurr})
        Me.BandedGridViewCorpEvt.GridControl = Me.GridControlExeCorpEvt
        Me.BandedGridViewCorpEvt.Name = "BandedGridViewCorpEvt"
        Me.BandedGridViewCorpEvt.OptionsBehavior.AutoExpandAllGroups = True
        Me.BandedGridViewCorpEvt.OptionsCustomization.AllowFilter = False
        Me.BandedGridViewCorpEvt.OptionsCustomization.AllowGroup = False
        Me.BandedGridViewCorpEvt.OptionsView.ColumnAutoWidth = False
        Me.BandedGridViewCorpEvt.OptionsView.ShowGroupPanel = False
        '
        'GridBandCorpEvt
        '
        Me.GridBandCorpEvt.Caption = "GridBandCorpEvt"
        Me.GridBandCorpEvt.Columns.Add(Me.gvColSelect)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColEvtID)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColExeDate)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColStockCode)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColStockName)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColTrnCode)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColTranDesc)
        Me.GridBandCorpEvt.Columns.Add(Me.gvColReinvestmentPrice)
        Me.GridBandCorpEvt.Name = "GridBandCorpEvt"
        Me.GridBandCorpEvt.VisibleIndex = 0
        Me.GridBandCorpEvt.Width = 577
        '
        'gvColSelect
        '
        Me.gvColSelect.Caption = "gvColSelect"
        Me.gvColSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gvColSelect.FieldName = "Select"
        Me.gvColSelect.Name = "gvColSelect"
        Me.gvColSelect.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvColSelect.Visible = True
        Me.gvColSelect.Width = 41
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gvColEvtID
        '
        Me.gvColEvtID.Caption = "gvColEvtID"
        Me.gvColEvtID.FieldName = "DECLAREID"
        Me.gvColEvtID.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.gvColEvtID.Name = "gvColEvtID"
        Me.gvColEvtID.OptionsColumn.AllowEdit = False
        Me.gvColEvtID.OptionsColumn.AllowFocus = False
        Me.gvColEvtID.Visible = True
        Me.gvColEvtID.Width = 80
        '
        'gvColExeDate
        '
        Me.gvColExeDate.Caption = "gvColExeDate"
        Me.gvColExeDate.FieldName = "ExecuteDate"
        Me.gvColExeDate.Name = "gvColExeDate"
        Me.gvColExeDate.OptionsColumn.AllowEdit = False
        Me.gvColExeDate.OptionsColumn.AllowFocus = False
        Me.gvColExeDate.Visible = True
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.OptionsColumn.AllowFocus = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.Width = 66
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "gvColStockName"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.AllowEdit = False
        Me.gvColStockName.OptionsColumn.AllowFocus = False
        Me.gvColStockName.Visible = True
        Me.gvColStockName.Width = 90
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "gvColTrnCode"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode.OptionsColumn.AllowFocus = False
        Me.gvColTrnCode.Visible = True
        '
        'gvColTranDesc
        '
        Me.gvColTranDesc.Caption = "gvColTranDesc"
        Me.gvColTranDesc.FieldName = "TrnDesc"
        Me.gvColTranDesc.Name = "gvColTranDesc"
        Me.gvColTranDesc.OptionsColumn.AllowEdit = False
        Me.gvColTranDesc.OptionsColumn.AllowFocus = False
        Me.gvColTranDesc.Visible = True
        '
        'gvColReinvestmentPrice
        '
        Me.gvColReinvestmentPrice.Caption = "gvColReinvestmentPrice"
        Me.gvColReinvestmentPrice.FieldName = "ReinvestmentPrice"
        Me.gvColReinvestmentPrice.Name = "gvColReinvestmentPrice"
        Me.gvColReinvestmentPrice.OptionsColumn.AllowEdit = False
        Me.gvColReinvestmentPrice.OptionsColumn.AllowFocus = False
        Me.gvColReinvestmentPrice.Visible = True
        '
        'GridBandRatioDiv
        '
        Me.GridBandRatioDiv.Caption = "GridBandRatioDiv"
        Me.GridBandRatioDiv.Columns.Add(Me.gvColRemarks)
        Me.GridBandRatioDiv.Columns.Add(Me.gvColRatio)
        Me.GridBandRatioDiv.Columns.Add(Me.gvColDivRate)
        Me.GridBandRatioDiv.Columns.Add(Me.gvColTEDivRate)
        Me.GridBandRatioDiv.Columns.Add(Me.gvColTaxRate)
        Me.GridBandRatioDiv.Columns.Add(Me.gvColOthDivFeeRate)
        Me.GridBandRatioDiv.Name = "GridBandRatioDiv"
        Me.GridBandRatioDiv.VisibleIndex = 1
        Me.GridBandRatioDiv.Width = 450
        '
        'gvColRemarks
        '
        Me.gvColRemarks.Caption = "gvColRemarks"
        Me.gvColRemarks.FieldName = "Ramarks"
        Me.gvColRemarks.Name = "gvColRemarks"
        Me.gvColRemarks.OptionsColumn.AllowEdit = False
        Me.gvColRemarks.OptionsColumn.AllowFocus = False
        Me.gvColRemarks.Visible = True
        '
        'gvColRatio
        '
        Me.gvColRatio.Caption = "gvColRatio"
        Me.gvColRatio.FieldName = "Ratio"
        Me.gvColRatio.Name = "gvColRatio"
        Me.gvColRatio.OptionsColumn.AllowEdit = False
        Me.gvColRatio.OptionsColumn.AllowFocus = False
        Me.gvColRatio.Visible = True
        '
        'gvColDivRate
        '
        Me.gvColDivRate.Caption = "gvColDivRate"
        Me.gvColDivRate.FieldName = "DivRate"
        Me.gvColDivRate.Name = "gvColDivRate"
        Me.gvColDivRate.OptionsColumn.AllowEdit = False
        Me.gvColDivRate.OptionsColumn.AllowFocus = False
        Me.gvColDivRate.Visible = True
        '
        'gvColTEDivRate
        '
        Me.gvColTEDivRate.Caption = "gvColTEDivRate"
        Me.gvColTEDivRate.FieldName = "TEDivRate"
        Me.gvColTEDivRate.Name = "gvColTEDivRate"
        Me.gvColTEDivRate.OptionsColumn.AllowEdit = False
        Me.gvColTEDivRate.OptionsColumn.AllowFocus = False
        Me.gvColTEDivRate.Visible = True
        '
        'gvColTaxRate
        '
        Me.gvColTaxRate.Caption = "gvColTaxRate"
        Me.gvColTaxRate.FieldName = "TaxRate"
        Me.gvColTaxRate.Name = "gvColTaxRate"
        Me.gvColTaxRate.OptionsColumn.AllowEdit = False
        Me.gvColTaxRate.OptionsColumn.AllowFocus = False
        Me.gvColTaxRate.Visible = True
        '
        'gvColOthDivFeeRate
        '
        Me.gvColOthDivFeeRate.Caption = "gvColOthDivFeeRate"
        Me.gvColOthDivFeeRate.FieldName = "OthDivFeeRate"
        Me.gvColOthDivFeeRate.Name = "gvColOthDivFeeRate"
        Me.gvColOthDivFeeRate.OptionsColumn.AllowEdit = False
        Me.gvColOthDivFeeRate.OptionsColumn.AllowFocus = False
        Me.gvColOthDivFeeRate.Visible = True
        '
        'GridBandRights
        '
        Me.GridBandRights.Caption = "GridBandRights"
        Me.GridBandRights.Columns.Add(Me.gvColRightsCode)
        Me.GridBandRights.Columns.Add(Me.gvColExePrice)
        Me.GridBandRights.Name = "GridBandRights"
        Me.GridBandRights.VisibleIndex = 2
        Me.GridBandRights.Width = 150
        '
        'gvColRightsCode
        '
        Me.gvColRightsCode.Caption = "gvColRightsCode"
        Me.gvColRightsCode.FieldName = "RIGHTSCODE"
        Me.gvColRightsCode.Name = "gvColRightsCode"
        Me.gvColRightsCode.OptionsColumn.AllowEdit = False
        Me.gvColRightsCode.OptionsColumn.AllowFocus = False
        Me.gvColRightsCode.Visible = True
        '
        'gvColExePrice
        '
        Me.gvColExePrice.Caption = "gvColExePrice"
        Me.gvColExePrice.FieldName = "ExercisePrice"
        Me.gvColExePrice.Name = "gvColExePrice"
        Me.gvColExePrice.OptionsColumn.AllowEdit = False
        Me.gvColExePrice.OptionsColumn.AllowFocus = False
        Me.gvColExePrice.Visible = True
        '
        'GridBandMisc
        '
        Me.GridBandMisc.Caption = "GridBandMisc"
        Me.GridBandMisc.Columns.Add(Me.gvColTBasis)
        Me.GridBandMisc.Columns.Add(Me.gvColDeclareDate)
        Me.GridBandMisc.Columns.Add(Me.gvColSelectDate)
        Me.GridBandMisc.Columns.Add(Me.gvColStatus)
        Me.GridBandMisc.Columns.Add(Me.gvColSettleCurr)
        Me.GridBandMisc.Name = "GridBandMisc"
        Me.GridBandMisc.VisibleIndex = 3
        Me.GridBandMisc.Width = 375
        '
        'gvColTBasis
        '
        Me.gvColTBasis.Caption = "gvColTBasis"
        Me.gvColTBasis.FieldName = "TBasis"
        Me.gvColTBasis.Name = "gvColTBasis"
        Me.gvColTBasis.OptionsColumn.AllowEdit = False
        Me.gvColTBasis.OptionsColumn.AllowFocus = False
        Me.gvColTBasis.Visible = True
        '
        'gvColDeclareDate
        '
        Me.gvColDeclareDate.Caption = "gvColDeclareDate"
        Me.gvColDeclareDate.FieldName = "DeclareDate"
        Me.gvColDeclareDate.Name = "gvColDeclareDate"
        Me.gvColDeclareDate.OptionsColumn.AllowEdit = False
        Me.gvColDeclareDate.OptionsColumn.AllowFocus = False
        Me.gvColDeclareDate.Visible = True
        '
        'gvColSelectDate
        '
        Me.gvColSelectDate.Caption = "gvColSelectDate"
        Me.gvColSelectDate.FieldName = "SELECTDATE"
        Me.gvColSelectDate.Name = "gvColSelectDate"
        Me.gvColSelectDate.OptionsColumn.AllowEdit = False
        Me.gvColSelectDate.OptionsColumn.AllowFocus = False
        Me.gvColSelectDate.Visible = True
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "gvColStatus"
        Me.gvColStatus.FieldName = "DECSTATUS"
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.OptionsColumn.AllowEdit = False
        Me.gvColStatus.OptionsColumn.AllowFocus = False
        Me.gvColStatus.Visible = True
        '
        'gvColSettleCurr
        '
        Me.gvColSettleCurr.Caption = "gvColSettleCurr"
        Me.gvColSettleCurr.FieldName = "SettleCurr"
        Me.gvColSettleCurr.Name = "gvColSettleCurr"
        Me.gvColSettleCurr.OptionsColumn.AllowEdit = False
        Me.gvColSettleCurr.OptionsColumn.AllowFocus = False
        Me.gvColSettleCurr.Visible = True
        '
        'btnGenFile
        '
        Me.btnGenFile.ImageOptions.Image = CType(resources.GetObject("btnGenFile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGenFile.Location = New System.Drawing.Point(3, 105)
        Me.btnGenFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGenFile.Name = "btnGenFile"
        Me.btnGenFile.Size = New System.Drawing.Size(117, 69)
        Me.btnGenFile.TabIndex = 6
        Me.btnGenFile.Text = "btnGenFile"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(126, 105)
        Me.btnBatchUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(117, 69)
        Me.btnBatchUpload.TabIndex = 7
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'UcRPExeCorpEvt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControlExeCorpEvt)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPExeCorpEvt"
        Me.Size = New System.Drawing.Size(1108, 615)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GrpControlProcessInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpControlProcessInfo.ResumeLayout(False)
        Me.GrpControlProcessInfo.PerformLayout()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlExeCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpControlProcessInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblExeTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtExDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCorpRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlExeCorpEvt As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewCorpEvt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gvColSelect As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvColEvtID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColExeDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColStockName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTrnCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTranDesc As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColRatio As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDivRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTEDivRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTaxRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColRightsCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColExePrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColTBasis As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColDeclareDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColSelectDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColRemarks As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvColOthDivFeeRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gvColReinvestmentPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBandCorpEvt As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandRatioDiv As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandRights As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBandMisc As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gvColSettleCurr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
End Class
