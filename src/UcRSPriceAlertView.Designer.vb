<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSPriceAlertView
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSPriceAlertView))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.SplitterControl = New DevExpress.XtraEditors.SplitterControl()
        Me.GridPriceAlert = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColSecCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSecName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSymbol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCurrentHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLivePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockChart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gvColLastPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTargetBuyPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTargetSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCutLostPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpSideBar = New DevExpress.XtraEditors.GroupControl()
        Me.lblLastPrice = New System.Windows.Forms.Label()
        Me.TxtLastPrice = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnManageMyAlert = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCutLostPrice = New System.Windows.Forms.Label()
        Me.lblSellPrice = New System.Windows.Forms.Label()
        Me.lblBuyPrice = New System.Windows.Forms.Label()
        Me.TxtCutLostPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTargetSellPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTargetBuyPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecCurrency = New System.Windows.Forms.Label()
        Me.TxtSecName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSecName = New System.Windows.Forms.Label()
        Me.lblExchange = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExchange = New FendarenControls.FendarenLookUpEdit()
        Me.CmbSecCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.pbDownloadLivePrice = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ChkShowOnlyMyView = New System.Windows.Forms.CheckBox()
        Me.TxtFundName = New DevExpress.XtraEditors.TextEdit()
        Me.lblFundName = New System.Windows.Forms.Label()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpFund = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.dvpNew = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider()
        Me.components = New System.ComponentModel.Container()
        Me.timerRefreshbtn = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GridPriceAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpSideBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSideBar.SuspendLayout()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TxtCutLostPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTargetSellPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTargetBuyPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.pbDownloadLivePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitterControl
        '
        Me.SplitterControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitterControl.Location = New System.Drawing.Point(704, 125)
        Me.SplitterControl.Name = "SplitterControl"
        Me.SplitterControl.Size = New System.Drawing.Size(5, 475)
        Me.SplitterControl.TabIndex = 2
        Me.SplitterControl.TabStop = False
        '
        'GridPriceAlert
        '
        Me.GridPriceAlert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPriceAlert.Location = New System.Drawing.Point(0, 125)
        Me.GridPriceAlert.MainView = Me.GridView
        Me.GridPriceAlert.Name = "GridPriceAlert"
        Me.GridPriceAlert.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridPriceAlert.Size = New System.Drawing.Size(704, 475)
        Me.GridPriceAlert.TabIndex = 4
        Me.GridPriceAlert.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColSecCode, Me.gvColSecName, Me.gvColSymbol, Me.gvColCurrency, Me.gvColCurrentHolding, Me.gvColLivePrice, Me.gvColStockChart, Me.gvColLastPrice, Me.gvColTargetBuyPrice, Me.gvColTargetSellPrice, Me.gvColCutLostPrice})
        Me.GridView.GridControl = Me.GridPriceAlert
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColSecCode
        '
        Me.gvColSecCode.Caption = "gvColSecCode"
        Me.gvColSecCode.FieldName = "qStockCode"
        Me.gvColSecCode.MinWidth = 100
        Me.gvColSecCode.Name = "gvColSecCode"
        Me.gvColSecCode.OptionsColumn.AllowEdit = False
        Me.gvColSecCode.OptionsColumn.AllowFocus = False
        Me.gvColSecCode.Visible = True
        Me.gvColSecCode.VisibleIndex = 0
        Me.gvColSecCode.Width = 100
        '
        'gvColSecName
        '
        Me.gvColSecName.Caption = "gvColSecName"
        Me.gvColSecName.FieldName = "StockName"
        Me.gvColSecName.MinWidth = 200
        Me.gvColSecName.Name = "gvColSecName"
        Me.gvColSecName.OptionsColumn.AllowEdit = False
        Me.gvColSecName.OptionsColumn.AllowFocus = False
        Me.gvColSecName.Visible = True
        Me.gvColSecName.VisibleIndex = 1
        Me.gvColSecName.Width = 200
        '
        'gvColSymbol
        '
        Me.gvColSymbol.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvColSymbol.AppearanceCell.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvColSymbol.AppearanceCell.Options.UseBackColor = True
        Me.gvColSymbol.AppearanceCell.Options.UseTextOptions = True
        Me.gvColSymbol.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSymbol.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColSymbol.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColSymbol.Caption = "gvColSymbol"
        Me.gvColSymbol.FieldName = "Symbol"
        Me.gvColSymbol.MaxWidth = 95
        Me.gvColSymbol.MinWidth = 80
        Me.gvColSymbol.Name = "gvColSymbol"
        Me.gvColSymbol.Visible = True
        Me.gvColSymbol.VisibleIndex = 2
        Me.gvColSymbol.Width = 80
        '
        'gvColCurrency
        '
        Me.gvColCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrency.Caption = "gvColCurrency"
        Me.gvColCurrency.FieldName = "StockCurrency"
        Me.gvColCurrency.MaxWidth = 75
        Me.gvColCurrency.MinWidth = 75
        Me.gvColCurrency.Name = "gvColCurrency"
        Me.gvColCurrency.OptionsColumn.AllowEdit = False
        Me.gvColCurrency.OptionsColumn.AllowFocus = False
        Me.gvColCurrency.Visible = True
        Me.gvColCurrency.VisibleIndex = 3
        '
        'gvColCurrentHolding
        '
        Me.gvColCurrentHolding.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCurrentHolding.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrentHolding.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCurrentHolding.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCurrentHolding.Caption = "gvColCurrentHolding"
        Me.gvColCurrentHolding.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCurrentHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCurrentHolding.FieldName = "CurrentHolding"
        Me.gvColCurrentHolding.MaxWidth = 150
        Me.gvColCurrentHolding.MinWidth = 100
        Me.gvColCurrentHolding.Name = "gvColCurrentHolding"
        Me.gvColCurrentHolding.OptionsColumn.AllowEdit = False
        Me.gvColCurrentHolding.OptionsColumn.AllowFocus = False
        Me.gvColCurrentHolding.Visible = True
        Me.gvColCurrentHolding.VisibleIndex = 4
        Me.gvColCurrentHolding.Width = 100
        '
        'gvColLivePrice
        '
        Me.gvColLivePrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLivePrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLivePrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColLivePrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLivePrice.Caption = "gvColLivePrice"
        Me.gvColLivePrice.FieldName = "LivePrice"
        Me.gvColLivePrice.MaxWidth = 100
        Me.gvColLivePrice.MinWidth = 100
        Me.gvColLivePrice.Name = "gvColLivePrice"
        Me.gvColLivePrice.OptionsColumn.AllowEdit = False
        Me.gvColLivePrice.OptionsColumn.AllowFocus = False
        Me.gvColLivePrice.Visible = True
        Me.gvColLivePrice.VisibleIndex = 5
        Me.gvColLivePrice.Width = 100
        '
        'gvColStockChart
        '
        Me.gvColStockChart.AppearanceCell.BackColor = System.Drawing.Color.Silver
        Me.gvColStockChart.AppearanceCell.BackColor2 = System.Drawing.Color.Silver
        Me.gvColStockChart.AppearanceCell.Options.UseBackColor = True
        Me.gvColStockChart.Caption = "gvColStockChart"
        Me.gvColStockChart.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColStockChart.MaxWidth = 60
        Me.gvColStockChart.MinWidth = 60
        Me.gvColStockChart.Name = "gvColStockChart"
        Me.gvColStockChart.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColStockChart.Visible = True
        Me.gvColStockChart.VisibleIndex = 6
        Me.gvColStockChart.Width = 60
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, Nothing)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gvColLastPrice
        '
        Me.gvColLastPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLastPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLastPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColLastPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLastPrice.Caption = "gvColLastPrice"
        Me.gvColLastPrice.FieldName = "LastPrice"
        Me.gvColLastPrice.MaxWidth = 125
        Me.gvColLastPrice.Name = "gvColLastPrice"
        Me.gvColLastPrice.OptionsColumn.AllowEdit = False
        Me.gvColLastPrice.OptionsColumn.AllowFocus = False
        Me.gvColLastPrice.Visible = True
        Me.gvColLastPrice.VisibleIndex = 7
        Me.gvColLastPrice.Width = 36
        '
        'gvColTargetBuyPrice
        '
        Me.gvColTargetBuyPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTargetBuyPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetBuyPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTargetBuyPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetBuyPrice.Caption = "gvColTargetBuyPrice"
        Me.gvColTargetBuyPrice.FieldName = "TargetBuyPrice"
        Me.gvColTargetBuyPrice.MaxWidth = 125
        Me.gvColTargetBuyPrice.Name = "gvColTargetBuyPrice"
        Me.gvColTargetBuyPrice.OptionsColumn.AllowEdit = False
        Me.gvColTargetBuyPrice.OptionsColumn.AllowFocus = False
        Me.gvColTargetBuyPrice.Visible = True
        Me.gvColTargetBuyPrice.VisibleIndex = 8
        Me.gvColTargetBuyPrice.Width = 22
        '
        'gvColTargetSellPrice
        '
        Me.gvColTargetSellPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTargetSellPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetSellPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTargetSellPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetSellPrice.Caption = "gvColTargetSellPrice"
        Me.gvColTargetSellPrice.FieldName = "TargetSellPrice"
        Me.gvColTargetSellPrice.MaxWidth = 125
        Me.gvColTargetSellPrice.Name = "gvColTargetSellPrice"
        Me.gvColTargetSellPrice.OptionsColumn.AllowEdit = False
        Me.gvColTargetSellPrice.OptionsColumn.AllowFocus = False
        Me.gvColTargetSellPrice.Visible = True
        Me.gvColTargetSellPrice.VisibleIndex = 9
        Me.gvColTargetSellPrice.Width = 22
        '
        'gvColCutLostPrice
        '
        Me.gvColCutLostPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCutLostPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCutLostPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCutLostPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCutLostPrice.Caption = "gvColCutLostPrice"
        Me.gvColCutLostPrice.FieldName = "CutLostPrice"
        Me.gvColCutLostPrice.MaxWidth = 125
        Me.gvColCutLostPrice.Name = "gvColCutLostPrice"
        Me.gvColCutLostPrice.OptionsColumn.AllowEdit = False
        Me.gvColCutLostPrice.OptionsColumn.AllowFocus = False
        Me.gvColCutLostPrice.Visible = True
        Me.gvColCutLostPrice.VisibleIndex = 10
        Me.gvColCutLostPrice.Width = 29
        '
        'GrpSideBar
        '
        Me.GrpSideBar.Controls.Add(Me.lblLastPrice)
        Me.GrpSideBar.Controls.Add(Me.TxtLastPrice)
        Me.GrpSideBar.Controls.Add(Me.PanelControl1)
        Me.GrpSideBar.Controls.Add(Me.lblCutLostPrice)
        Me.GrpSideBar.Controls.Add(Me.lblSellPrice)
        Me.GrpSideBar.Controls.Add(Me.lblBuyPrice)
        Me.GrpSideBar.Controls.Add(Me.TxtCutLostPrice)
        Me.GrpSideBar.Controls.Add(Me.TxtTargetSellPrice)
        Me.GrpSideBar.Controls.Add(Me.TxtTargetBuyPrice)
        Me.GrpSideBar.Controls.Add(Me.TxtSecCurrency)
        Me.GrpSideBar.Controls.Add(Me.lblSecCurrency)
        Me.GrpSideBar.Controls.Add(Me.TxtSecName)
        Me.GrpSideBar.Controls.Add(Me.lblSecName)
        Me.GrpSideBar.Controls.Add(Me.lblExchange)
        Me.GrpSideBar.Controls.Add(Me.CmbExchange)
        Me.GrpSideBar.Controls.Add(Me.CmbSecCode)
        Me.GrpSideBar.Controls.Add(Me.lblSecCode)
        Me.GrpSideBar.Controls.Add(Me.BtnAdd)
        Me.GrpSideBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.GrpSideBar.Location = New System.Drawing.Point(709, 125)
        Me.GrpSideBar.Name = "GrpSideBar"
        Me.GrpSideBar.Size = New System.Drawing.Size(315, 475)
        Me.GrpSideBar.TabIndex = 5
        Me.GrpSideBar.Text = "GrpSideBar"
        '
        'lblLastPrice
        '
        Me.lblLastPrice.AutoSize = True
        Me.lblLastPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastPrice.ForeColor = System.Drawing.Color.Black
        Me.lblLastPrice.Location = New System.Drawing.Point(17, 145)
        Me.lblLastPrice.Name = "lblLastPrice"
        Me.lblLastPrice.Size = New System.Drawing.Size(60, 13)
        Me.lblLastPrice.TabIndex = 134
        Me.lblLastPrice.Text = "lblLastPrice"
        '
        'TxtLastPrice
        '
        Me.TxtLastPrice.Location = New System.Drawing.Point(104, 142)
        Me.TxtLastPrice.Name = "TxtLastPrice"
        Me.TxtLastPrice.Properties.AllowFocused = False
        Me.TxtLastPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLastPrice.Properties.Appearance.Options.UseFont = True
        Me.TxtLastPrice.Properties.ReadOnly = True
        Me.TxtLastPrice.Size = New System.Drawing.Size(125, 20)
        Me.TxtLastPrice.TabIndex = 7
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.TxtLastPrice, ConditionValidationRule1)
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.BtnUpdate)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.BtnManageMyAlert)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 397)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(311, 76)
        Me.PanelControl1.TabIndex = 132
        '
        'BtnUpdate
        '
        Me.BtnUpdate.ImageOptions.Image = CType(resources.GetObject("BtnUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnUpdate.Location = New System.Drawing.Point(108, 3)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(88, 64)
        Me.BtnUpdate.TabIndex = 113
        Me.BtnUpdate.Text = "BtnUpdate"
        '
        'btnRefresh
        '
        Me.btnRefresh.ImageOptions.Image = CType(resources.GetObject("btnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(16, 3)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(86, 65)
        Me.btnRefresh.TabIndex = 114
        Me.btnRefresh.Text = "btnRefresh"
        '
        'BtnManageMyAlert
        '
        Me.BtnManageMyAlert.ImageOptions.Image = CType(resources.GetObject("BtnManageMyAlert.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnManageMyAlert.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnManageMyAlert.Location = New System.Drawing.Point(202, 3)
        Me.BtnManageMyAlert.Name = "BtnManageMyAlert"
        Me.BtnManageMyAlert.Size = New System.Drawing.Size(100, 65)
        Me.BtnManageMyAlert.TabIndex = 12
        Me.BtnManageMyAlert.Text = "BtnManageMyAlert"
        '
        'lblCutLostPrice
        '
        Me.lblCutLostPrice.AutoSize = True
        Me.lblCutLostPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCutLostPrice.ForeColor = System.Drawing.Color.Black
        Me.lblCutLostPrice.Location = New System.Drawing.Point(17, 223)
        Me.lblCutLostPrice.Name = "lblCutLostPrice"
        Me.lblCutLostPrice.Size = New System.Drawing.Size(77, 13)
        Me.lblCutLostPrice.TabIndex = 131
        Me.lblCutLostPrice.Text = "lblCutLostPrice"
        '
        'lblSellPrice
        '
        Me.lblSellPrice.AutoSize = True
        Me.lblSellPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSellPrice.ForeColor = System.Drawing.Color.Black
        Me.lblSellPrice.Location = New System.Drawing.Point(17, 197)
        Me.lblSellPrice.Name = "lblSellPrice"
        Me.lblSellPrice.Size = New System.Drawing.Size(56, 13)
        Me.lblSellPrice.TabIndex = 130
        Me.lblSellPrice.Text = "lblSellPrice"
        '
        'lblBuyPrice
        '
        Me.lblBuyPrice.AutoSize = True
        Me.lblBuyPrice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuyPrice.ForeColor = System.Drawing.Color.Black
        Me.lblBuyPrice.Location = New System.Drawing.Point(17, 171)
        Me.lblBuyPrice.Name = "lblBuyPrice"
        Me.lblBuyPrice.Size = New System.Drawing.Size(58, 13)
        Me.lblBuyPrice.TabIndex = 129
        Me.lblBuyPrice.Text = "lblBuyPrice"
        '
        'TxtCutLostPrice
        '
        Me.TxtCutLostPrice.Location = New System.Drawing.Point(104, 220)
        Me.TxtCutLostPrice.Name = "TxtCutLostPrice"
        Me.TxtCutLostPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCutLostPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCutLostPrice.Size = New System.Drawing.Size(125, 20)
        Me.TxtCutLostPrice.TabIndex = 10
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.TxtCutLostPrice, ConditionValidationRule2)
        '
        'TxtTargetSellPrice
        '
        Me.TxtTargetSellPrice.Location = New System.Drawing.Point(104, 194)
        Me.TxtTargetSellPrice.Name = "TxtTargetSellPrice"
        Me.TxtTargetSellPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTargetSellPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTargetSellPrice.Size = New System.Drawing.Size(125, 20)
        Me.TxtTargetSellPrice.TabIndex = 9
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.TxtTargetSellPrice, ConditionValidationRule3)
        '
        'TxtTargetBuyPrice
        '
        Me.TxtTargetBuyPrice.Location = New System.Drawing.Point(104, 168)
        Me.TxtTargetBuyPrice.Name = "TxtTargetBuyPrice"
        Me.TxtTargetBuyPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTargetBuyPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTargetBuyPrice.Size = New System.Drawing.Size(125, 20)
        Me.TxtTargetBuyPrice.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.TxtTargetBuyPrice, ConditionValidationRule4)
        '
        'TxtSecCurrency
        '
        Me.TxtSecCurrency.Location = New System.Drawing.Point(104, 116)
        Me.TxtSecCurrency.Name = "TxtSecCurrency"
        Me.TxtSecCurrency.Properties.AllowFocused = False
        Me.TxtSecCurrency.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecCurrency.Properties.Appearance.Options.UseFont = True
        Me.TxtSecCurrency.Properties.ReadOnly = True
        Me.TxtSecCurrency.Size = New System.Drawing.Size(125, 20)
        Me.TxtSecCurrency.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.TxtSecCurrency, ConditionValidationRule5)
        '
        'lblSecCurrency
        '
        Me.lblSecCurrency.AutoSize = True
        Me.lblSecCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecCurrency.ForeColor = System.Drawing.Color.Black
        Me.lblSecCurrency.Location = New System.Drawing.Point(17, 119)
        Me.lblSecCurrency.Name = "lblSecCurrency"
        Me.lblSecCurrency.Size = New System.Drawing.Size(78, 13)
        Me.lblSecCurrency.TabIndex = 125
        Me.lblSecCurrency.Text = "lblSecCurrency"
        '
        'TxtSecName
        '
        Me.TxtSecName.Location = New System.Drawing.Point(104, 90)
        Me.TxtSecName.Name = "TxtSecName"
        Me.TxtSecName.Properties.AllowFocused = False
        Me.TxtSecName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSecName.Properties.Appearance.Options.UseFont = True
        Me.TxtSecName.Properties.ReadOnly = True
        Me.TxtSecName.Size = New System.Drawing.Size(200, 20)
        Me.TxtSecName.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.TxtSecName, ConditionValidationRule6)
        '
        'lblSecName
        '
        Me.lblSecName.AutoSize = True
        Me.lblSecName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecName.ForeColor = System.Drawing.Color.Black
        Me.lblSecName.Location = New System.Drawing.Point(17, 93)
        Me.lblSecName.Name = "lblSecName"
        Me.lblSecName.Size = New System.Drawing.Size(61, 13)
        Me.lblSecName.TabIndex = 123
        Me.lblSecName.Text = "lblSecName"
        '
        'lblExchange
        '
        Me.lblExchange.Location = New System.Drawing.Point(20, 41)
        Me.lblExchange.Name = "lblExchange"
        Me.lblExchange.Size = New System.Drawing.Size(57, 13)
        Me.lblExchange.TabIndex = 16
        Me.lblExchange.Text = "lblExchange"
        '
        'CmbExchange
        '
        Me.CmbExchange.Location = New System.Drawing.Point(104, 38)
        Me.CmbExchange.Name = "CmbExchange"
        Me.CmbExchange.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchange.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.PopupWidth = 350
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbExchange.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbExchange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExchange.Size = New System.Drawing.Size(150, 20)
        Me.CmbExchange.TabIndex = 3
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.CmbExchange, ConditionValidationRule7)
        '
        'CmbSecCode
        '
        Me.CmbSecCode.Location = New System.Drawing.Point(104, 64)
        Me.CmbSecCode.Name = "CmbSecCode"
        Me.CmbSecCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSecCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSecCode.Properties.DropDownRows = 8
        Me.CmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSecCode.Properties.HotTrackItems = False
        Me.CmbSecCode.Properties.NullText = ""
        Me.CmbSecCode.Properties.PopupWidth = 350
        Me.CmbSecCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbSecCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSecCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSecCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbSecCode.TabIndex = 4
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpNew.SetValidationRule(Me.CmbSecCode, ConditionValidationRule8)
        '
        'lblSecCode
        '
        Me.lblSecCode.Location = New System.Drawing.Point(20, 67)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(52, 13)
        Me.lblSecCode.TabIndex = 14
        Me.lblSecCode.Text = "lblSecCode"
        '
        'BtnAdd
        '
        Me.BtnAdd.ImageOptions.Image = CType(resources.GetObject("BtnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnAdd.Location = New System.Drawing.Point(104, 246)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(100, 56)
        Me.BtnAdd.TabIndex = 11
        Me.BtnAdd.Text = "BtnAdd"
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.pbDownloadLivePrice)
        Me.GrpHeader.Controls.Add(Me.ChkShowOnlyMyView)
        Me.GrpHeader.Controls.Add(Me.TxtFundName)
        Me.GrpHeader.Controls.Add(Me.lblFundName)
        Me.GrpHeader.Controls.Add(Me.CmbFundCode)
        Me.GrpHeader.Controls.Add(Me.lblFundCode)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1024, 125)
        Me.GrpHeader.TabIndex = 6
        Me.GrpHeader.Text = "GrpHeader"
        '
        'pbDownloadLivePrice
        '
        Me.pbDownloadLivePrice.Location = New System.Drawing.Point(136, 105)
        Me.pbDownloadLivePrice.Name = "pbDownloadLivePrice"
        Me.pbDownloadLivePrice.Properties.ShowTitle = True
        Me.pbDownloadLivePrice.Size = New System.Drawing.Size(300, 18)
        Me.pbDownloadLivePrice.TabIndex = 112
        Me.pbDownloadLivePrice.Visible = False
        '
        'ChkShowOnlyMyView
        '
        Me.ChkShowOnlyMyView.AutoSize = True
        Me.ChkShowOnlyMyView.Location = New System.Drawing.Point(136, 86)
        Me.ChkShowOnlyMyView.Name = "ChkShowOnlyMyView"
        Me.ChkShowOnlyMyView.Size = New System.Drawing.Size(128, 17)
        Me.ChkShowOnlyMyView.TabIndex = 2
        Me.ChkShowOnlyMyView.Text = "ChkShowOnlyMyView"
        Me.ChkShowOnlyMyView.UseVisualStyleBackColor = True
        '
        'TxtFundName
        '
        Me.TxtFundName.Location = New System.Drawing.Point(136, 60)
        Me.TxtFundName.Name = "TxtFundName"
        Me.TxtFundName.Properties.AllowFocused = False
        Me.TxtFundName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFundName.Properties.Appearance.Options.UseFont = True
        Me.TxtFundName.Properties.ReadOnly = True
        Me.TxtFundName.Size = New System.Drawing.Size(300, 20)
        Me.TxtFundName.TabIndex = 1
        '
        'lblFundName
        '
        Me.lblFundName.AutoSize = True
        Me.lblFundName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFundName.ForeColor = System.Drawing.Color.Black
        Me.lblFundName.Location = New System.Drawing.Point(30, 63)
        Me.lblFundName.Name = "lblFundName"
        Me.lblFundName.Size = New System.Drawing.Size(68, 13)
        Me.lblFundName.TabIndex = 111
        Me.lblFundName.Text = "lblFundName"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(136, 34)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 350
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpFund.SetValidationRule(Me.CmbFundCode, ConditionValidationRule9)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(33, 37)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 110
        Me.lblFundCode.Text = "lblFundCode"
        '
        'dvpFund
        '
        Me.dvpFund.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'dvpNew
        '
        Me.dvpNew.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'timerRefreshbtn
        '
        Me.timerRefreshbtn.Interval = 120000
        '
        'UcRSPriceAlertView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridPriceAlert)
        Me.Controls.Add(Me.SplitterControl)
        Me.Controls.Add(Me.GrpSideBar)
        Me.Controls.Add(Me.GrpHeader)
        Me.Name = "UcRSPriceAlertView"
        Me.Size = New System.Drawing.Size(1024, 600)
        CType(Me.GridPriceAlert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpSideBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSideBar.ResumeLayout(False)
        Me.GrpSideBar.PerformLayout()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TxtCutLostPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTargetSellPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTargetBuyPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.pbDownloadLivePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitterControl As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents GridPriceAlert As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrpSideBar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtFundName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFundName As System.Windows.Forms.Label
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkShowOnlyMyView As System.Windows.Forms.CheckBox
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnManageMyAlert As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColSecCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSecName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLivePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTargetBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTargetSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCutLostPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCurrentHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExchange As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSecName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecName As System.Windows.Forms.Label
    Friend WithEvents lblCutLostPrice As System.Windows.Forms.Label
    Friend WithEvents lblSellPrice As System.Windows.Forms.Label
    Friend WithEvents lblBuyPrice As System.Windows.Forms.Label
    Friend WithEvents TxtCutLostPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTargetSellPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTargetBuyPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecCurrency As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dvpFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dvpNew As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblLastPrice As System.Windows.Forms.Label
    Friend WithEvents TxtLastPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gvColStockChart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents pbDownloadLivePrice As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents timerRefreshbtn As System.Windows.Forms.Timer
End Class
