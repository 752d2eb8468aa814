<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLNKMaturity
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pcExpiry = New DevExpress.XtraEditors.PanelControl()
        Me.lblMatureAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMatAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gccAltUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYTClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccInvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStrikePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpSearchCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.gccUnderlyingAsset = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcList = New DevExpress.XtraGrid.GridControl()
        Me.gvList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFXConv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpiryRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CheckButton1 = New DevExpress.XtraEditors.CheckButton()
        Me.lblMatureSettDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMatSettDate = New DevExpress.XtraEditors.DateEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pcExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcExpiry.SuspendLayout()
        CType(Me.dtpMatAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMatAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchCriteria.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMatSettDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMatSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pcExpiry)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 659)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1132, 95)
        Me.PanelControl1.TabIndex = 1333244
        '
        'pcExpiry
        '
        Me.pcExpiry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcExpiry.Controls.Add(Me.lblMatureSettDate)
        Me.pcExpiry.Controls.Add(Me.dtpMatSettDate)
        Me.pcExpiry.Controls.Add(Me.lblMatureAccDate)
        Me.pcExpiry.Controls.Add(Me.dtpMatAccDate)
        Me.pcExpiry.Location = New System.Drawing.Point(12, 8)
        Me.pcExpiry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pcExpiry.Name = "pcExpiry"
        Me.pcExpiry.Size = New System.Drawing.Size(915, 51)
        Me.pcExpiry.TabIndex = 95
        '
        'lblMatureAccDate
        '
        Me.lblMatureAccDate.Location = New System.Drawing.Point(15, 14)
        Me.lblMatureAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMatureAccDate.Name = "lblMatureAccDate"
        Me.lblMatureAccDate.Size = New System.Drawing.Size(99, 16)
        Me.lblMatureAccDate.TabIndex = 236
        Me.lblMatureAccDate.Text = "lblMatureAccDate"
        '
        'dtpMatAccDate
        '
        Me.dtpMatAccDate.EditValue = Nothing
        Me.dtpMatAccDate.Location = New System.Drawing.Point(139, 11)
        Me.dtpMatAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMatAccDate.Name = "dtpMatAccDate"
        Me.dtpMatAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMatAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMatAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMatAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMatAccDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpMatAccDate.TabIndex = 235
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(1026, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 91)
        Me.btnSave.TabIndex = 86
        Me.btnSave.Text = "btnSave"
        '
        'gccAltUFV
        '
        Me.gccAltUFV.Caption = "gccAltUFV"
        Me.gccAltUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAltUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAltUFV.FieldName = "UnitFaceValue"
        Me.gccAltUFV.MinWidth = 23
        Me.gccAltUFV.Name = "gccAltUFV"
        Me.gccAltUFV.OptionsColumn.AllowEdit = False
        Me.gccAltUFV.OptionsColumn.ReadOnly = True
        Me.gccAltUFV.Visible = True
        Me.gccAltUFV.VisibleIndex = 13
        Me.gccAltUFV.Width = 87
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 23
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 18
        Me.gccMaturityDate.Width = 87
        '
        'gccYTClient
        '
        Me.gccYTClient.Caption = "gccYTClient"
        Me.gccYTClient.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccYTClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYTClient.FieldName = "PurchaseYTM"
        Me.gccYTClient.MinWidth = 23
        Me.gccYTClient.Name = "gccYTClient"
        Me.gccYTClient.OptionsColumn.AllowEdit = False
        Me.gccYTClient.OptionsColumn.ReadOnly = True
        Me.gccYTClient.Visible = True
        Me.gccYTClient.VisibleIndex = 14
        Me.gccYTClient.Width = 87
        '
        'gccInvAmount
        '
        Me.gccInvAmount.Caption = "gccInvAmount"
        Me.gccInvAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccInvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccInvAmount.FieldName = "CostSC"
        Me.gccInvAmount.MinWidth = 23
        Me.gccInvAmount.Name = "gccInvAmount"
        Me.gccInvAmount.OptionsColumn.AllowEdit = False
        Me.gccInvAmount.OptionsColumn.ReadOnly = True
        Me.gccInvAmount.Visible = True
        Me.gccInvAmount.VisibleIndex = 11
        Me.gccInvAmount.Width = 87
        '
        'gccExpiryDate
        '
        Me.gccExpiryDate.Caption = "gccExpiryDate"
        Me.gccExpiryDate.FieldName = "NCD"
        Me.gccExpiryDate.MinWidth = 23
        Me.gccExpiryDate.Name = "gccExpiryDate"
        Me.gccExpiryDate.OptionsColumn.AllowEdit = False
        Me.gccExpiryDate.OptionsColumn.ReadOnly = True
        Me.gccExpiryDate.Visible = True
        Me.gccExpiryDate.VisibleIndex = 17
        Me.gccExpiryDate.Width = 87
        '
        'gccStrikePrice
        '
        Me.gccStrikePrice.Caption = "gccStrikePrice"
        Me.gccStrikePrice.FieldName = "fRefPrice"
        Me.gccStrikePrice.MinWidth = 23
        Me.gccStrikePrice.Name = "gccStrikePrice"
        Me.gccStrikePrice.OptionsColumn.AllowEdit = False
        Me.gccStrikePrice.Visible = True
        Me.gccStrikePrice.VisibleIndex = 12
        Me.gccStrikePrice.Width = 87
        '
        'gccPrincipalAmt
        '
        Me.gccPrincipalAmt.Caption = "gccPrincipalAmt"
        Me.gccPrincipalAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPrincipalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrincipalAmt.FieldName = "CostSC"
        Me.gccPrincipalAmt.MinWidth = 23
        Me.gccPrincipalAmt.Name = "gccPrincipalAmt"
        Me.gccPrincipalAmt.OptionsColumn.AllowEdit = False
        Me.gccPrincipalAmt.Visible = True
        Me.gccPrincipalAmt.VisibleIndex = 10
        Me.gccPrincipalAmt.Width = 87
        '
        'grpSearchCriteria
        '
        Me.grpSearchCriteria.Controls.Add(Me.PanelControl2)
        Me.grpSearchCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSearchCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpSearchCriteria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSearchCriteria.Name = "grpSearchCriteria"
        Me.grpSearchCriteria.Size = New System.Drawing.Size(1132, 135)
        Me.grpSearchCriteria.TabIndex = 1333243
        Me.grpSearchCriteria.Text = "grpSearchCriteria"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LblCycle)
        Me.PanelControl2.Controls.Add(Me.CmbCycle)
        Me.PanelControl2.Controls.Add(Me.btnSearch)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblFundCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1128, 105)
        Me.PanelControl2.TabIndex = 94
        '
        'LblCycle
        '
        Me.LblCycle.Location = New System.Drawing.Point(26, 18)
        Me.LblCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCycle.Name = "LblCycle"
        Me.LblCycle.Size = New System.Drawing.Size(46, 16)
        Me.LblCycle.TabIndex = 239
        Me.LblCycle.Text = "LblCycle"
        '
        'CmbCycle
        '
        Me.CmbCycle.Location = New System.Drawing.Point(150, 15)
        Me.CmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCycle.Name = "CmbCycle"
        Me.CmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCycle.Properties.DropDownRows = 8
        Me.CmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCycle.Properties.HotTrackItems = False
        Me.CmbCycle.Properties.NullText = ""
        Me.CmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCycle.Size = New System.Drawing.Size(175, 22)
        Me.CmbCycle.TabIndex = 238
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(345, 18)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(108, 74)
        Me.btnSearch.TabIndex = 24
        Me.btnSearch.Text = "btnSearch"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(149, 45)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 23
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(26, 48)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 2
        Me.lblFundCode.Text = "lblFundCode"
        '
        'gccUnderlyingAsset
        '
        Me.gccUnderlyingAsset.Caption = "gccUnderlyingAsset"
        Me.gccUnderlyingAsset.FieldName = "UnderlyingAsset"
        Me.gccUnderlyingAsset.MinWidth = 23
        Me.gccUnderlyingAsset.Name = "gccUnderlyingAsset"
        Me.gccUnderlyingAsset.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingAsset.OptionsColumn.ReadOnly = True
        Me.gccUnderlyingAsset.Visible = True
        Me.gccUnderlyingAsset.VisibleIndex = 8
        Me.gccUnderlyingAsset.Width = 87
        '
        'gcList
        '
        Me.gcList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcList.Location = New System.Drawing.Point(0, 135)
        Me.gcList.MainView = Me.gvList
        Me.gcList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcList.Name = "gcList"
        Me.gcList.Size = New System.Drawing.Size(1132, 524)
        Me.gcList.TabIndex = 1333242
        Me.gcList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvList})
        '
        'gvList
        '
        Me.gvList.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvList.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccFXConv, Me.gccExpiryRate, Me.gccMaturityProfit, Me.gccParcelID, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccPurchaseDate, Me.gccStartDate, Me.gccExpiryDate, Me.gccMaturityDate, Me.gccUnderlyingAsset, Me.gccStockCurrency, Me.gccPrincipalAmt, Me.gccInvAmount, Me.gccStrikePrice, Me.gccAltUFV, Me.gccYTClient})
        Me.gvList.DetailHeight = 431
        Me.gvList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvList.GridControl = Me.gcList
        Me.gvList.Name = "gvList"
        Me.gvList.OptionsEditForm.PopupEditFormWidth = 467
        Me.gvList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvList.OptionsView.ColumnAutoWidth = False
        Me.gvList.OptionsView.EnableAppearanceEvenRow = True
        Me.gvList.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 23
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 87
        '
        'gccFXConv
        '
        Me.gccFXConv.Caption = "gccFXConv"
        Me.gccFXConv.FieldName = "ConvertUnderlying"
        Me.gccFXConv.MinWidth = 25
        Me.gccFXConv.Name = "gccFXConv"
        Me.gccFXConv.Visible = True
        Me.gccFXConv.VisibleIndex = 1
        Me.gccFXConv.Width = 94
        '
        'gccExpiryRate
        '
        Me.gccExpiryRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExpiryRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExpiryRate.Caption = "gccExpiryRate"
        Me.gccExpiryRate.FieldName = "ExpiryRate"
        Me.gccExpiryRate.MinWidth = 23
        Me.gccExpiryRate.Name = "gccExpiryRate"
        Me.gccExpiryRate.Visible = True
        Me.gccExpiryRate.VisibleIndex = 2
        '
        'gccMaturityProfit
        '
        Me.gccMaturityProfit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccMaturityProfit.AppearanceCell.Options.UseBackColor = True
        Me.gccMaturityProfit.Caption = "gccMaturityProfit"
        Me.gccMaturityProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMaturityProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMaturityProfit.FieldName = "MaturityProfit"
        Me.gccMaturityProfit.MinWidth = 25
        Me.gccMaturityProfit.Name = "gccMaturityProfit"
        Me.gccMaturityProfit.Visible = True
        Me.gccMaturityProfit.VisibleIndex = 3
        Me.gccMaturityProfit.Width = 94
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "gccParcelID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.MinWidth = 25
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.OptionsColumn.AllowEdit = False
        Me.gccParcelID.Visible = True
        Me.gccParcelID.VisibleIndex = 4
        Me.gccParcelID.Width = 94
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 25
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 5
        Me.gccMasterID.Width = 94
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 6
        Me.gccFundCode.Width = 87
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 23
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 7
        Me.gccStockCode.Width = 87
        '
        'gccPurchaseDate
        '
        Me.gccPurchaseDate.Caption = "gccPurchaseDate"
        Me.gccPurchaseDate.FieldName = "PurchaseDate"
        Me.gccPurchaseDate.MinWidth = 25
        Me.gccPurchaseDate.Name = "gccPurchaseDate"
        Me.gccPurchaseDate.OptionsColumn.AllowEdit = False
        Me.gccPurchaseDate.Visible = True
        Me.gccPurchaseDate.VisibleIndex = 15
        Me.gccPurchaseDate.Width = 94
        '
        'gccStartDate
        '
        Me.gccStartDate.Caption = "gccStartDate"
        Me.gccStartDate.FieldName = "LCD"
        Me.gccStartDate.MinWidth = 25
        Me.gccStartDate.Name = "gccStartDate"
        Me.gccStartDate.OptionsColumn.AllowEdit = False
        Me.gccStartDate.Visible = True
        Me.gccStartDate.VisibleIndex = 16
        Me.gccStartDate.Width = 94
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "gccStockCurrency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.MinWidth = 25
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.OptionsColumn.AllowEdit = False
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.VisibleIndex = 9
        Me.gccStockCurrency.Width = 94
        '
        'CheckButton1
        '
        Me.CheckButton1.Location = New System.Drawing.Point(429, 330)
        Me.CheckButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckButton1.Name = "CheckButton1"
        Me.CheckButton1.Size = New System.Drawing.Size(5, 5)
        Me.CheckButton1.TabIndex = 1333245
        Me.CheckButton1.Text = "CheckButton1"
        '
        'lblMatureSettDate
        '
        Me.lblMatureSettDate.Location = New System.Drawing.Point(344, 14)
        Me.lblMatureSettDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMatureSettDate.Name = "lblMatureSettDate"
        Me.lblMatureSettDate.Size = New System.Drawing.Size(102, 16)
        Me.lblMatureSettDate.TabIndex = 238
        Me.lblMatureSettDate.Text = "lblMatureSettDate"
        '
        'dtpMatSettDate
        '
        Me.dtpMatSettDate.EditValue = Nothing
        Me.dtpMatSettDate.Location = New System.Drawing.Point(468, 11)
        Me.dtpMatSettDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMatSettDate.Name = "dtpMatSettDate"
        Me.dtpMatSettDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMatSettDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMatSettDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMatSettDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMatSettDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpMatSettDate.TabIndex = 237
        '
        'FormLNKMaturity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1132, 754)
        Me.Controls.Add(Me.CheckButton1)
        Me.Controls.Add(Me.gcList)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpSearchCriteria)
        Me.Name = "FormLNKMaturity"
        Me.Text = "FormLNKMaturity"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pcExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcExpiry.ResumeLayout(False)
        Me.pcExpiry.PerformLayout()
        CType(Me.dtpMatAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMatAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchCriteria.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.CmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMatSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMatSettDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccAltUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYTClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccInvAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStrikePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpSearchCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccUnderlyingAsset As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pcExpiry As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblMatureAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpMatAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gccFXConv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccExpiryRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckButton1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents lblMatureSettDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpMatSettDate As DevExpress.XtraEditors.DateEdit
End Class
