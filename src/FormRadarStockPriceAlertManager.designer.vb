<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockPriceAlertManager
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockPriceAlertManager))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.GrpAlert = New DevExpress.XtraEditors.GroupControl()
        Me.GridAlertList = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTargetBuyPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTargetSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCutLostPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GrpSideBar = New DevExpress.XtraEditors.GroupControl()
        Me.lblLastPrice = New System.Windows.Forms.Label()
        Me.TxtLastPrice = New DevExpress.XtraEditors.TextEdit()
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
        Me.dvpNew = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.gvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader.SuspendLayout()
        CType(Me.GrpAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpAlert.SuspendLayout()
        CType(Me.GridAlertList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpSideBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSideBar.SuspendLayout()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCutLostPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTargetSellPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTargetBuyPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LbSubTitle)
        Me.pHeader.Controls.Add(Me.LbTitle)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(884, 51)
        Me.pHeader.TabIndex = 55
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(23, 27)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(56, 13)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(23, 6)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'GrpAlert
        '
        Me.GrpAlert.Controls.Add(Me.GridAlertList)
        Me.GrpAlert.Controls.Add(Me.GrpSideBar)
        Me.GrpAlert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpAlert.Location = New System.Drawing.Point(0, 51)
        Me.GrpAlert.Name = "GrpAlert"
        Me.GrpAlert.Size = New System.Drawing.Size(884, 510)
        Me.GrpAlert.TabIndex = 56
        Me.GrpAlert.Text = "GrpAlert"
        '
        'GridAlertList
        '
        Me.GridAlertList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlertList.Location = New System.Drawing.Point(2, 21)
        Me.GridAlertList.MainView = Me.GridView
        Me.GridAlertList.Name = "GridAlertList"
        Me.GridAlertList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonDelete})
        Me.GridAlertList.Size = New System.Drawing.Size(565, 487)
        Me.GridAlertList.TabIndex = 7
        Me.GridAlertList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColStockCode, Me.gvColStockName, Me.gvColTargetBuyPrice, Me.gvColTargetSellPrice, Me.gvColCutLostPrice, Me.gvColDelete})
        Me.GridView.GridControl = Me.GridAlertList
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 0
        '
        'gvColTargetBuyPrice
        '
        Me.gvColTargetBuyPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTargetBuyPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColTargetBuyPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTargetBuyPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetBuyPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTargetBuyPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetBuyPrice.Caption = "gvColTargetBuyPrice"
        Me.gvColTargetBuyPrice.FieldName = "TargetBuyPrice"
        Me.gvColTargetBuyPrice.Name = "gvColTargetBuyPrice"
        Me.gvColTargetBuyPrice.Visible = True
        Me.gvColTargetBuyPrice.VisibleIndex = 2
        Me.gvColTargetBuyPrice.Width = 100
        '
        'gvColTargetSellPrice
        '
        Me.gvColTargetSellPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTargetSellPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColTargetSellPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColTargetSellPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetSellPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColTargetSellPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColTargetSellPrice.Caption = "gvColTargetSellPrice"
        Me.gvColTargetSellPrice.FieldName = "TargetSellPrice"
        Me.gvColTargetSellPrice.Name = "gvColTargetSellPrice"
        Me.gvColTargetSellPrice.Visible = True
        Me.gvColTargetSellPrice.VisibleIndex = 3
        Me.gvColTargetSellPrice.Width = 100
        '
        'gvColCutLostPrice
        '
        Me.gvColCutLostPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColCutLostPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColCutLostPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCutLostPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCutLostPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColCutLostPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCutLostPrice.Caption = "gvColCutLostPrice"
        Me.gvColCutLostPrice.FieldName = "CutLostPrice"
        Me.gvColCutLostPrice.Name = "gvColCutLostPrice"
        Me.gvColCutLostPrice.Visible = True
        Me.gvColCutLostPrice.VisibleIndex = 4
        Me.gvColCutLostPrice.Width = 100
        '
        'gvColDelete
        '
        Me.gvColDelete.AppearanceCell.Options.UseTextOptions = True
        Me.gvColDelete.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDelete.AppearanceHeader.Options.UseTextOptions = True
        Me.gvColDelete.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonDelete
        Me.gvColDelete.MaxWidth = 30
        Me.gvColDelete.MinWidth = 30
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.OptionsColumn.ReadOnly = True
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 5
        Me.gvColDelete.Width = 30
        '
        'RepositoryItemButtonDelete
        '
        Me.RepositoryItemButtonDelete.AutoHeight = False
        ToolTipTitleItem1.Text = "Delete"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Delete Row"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RepositoryItemButtonDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("RepositoryItemButtonDelete.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.RepositoryItemButtonDelete.Name = "RepositoryItemButtonDelete"
        '
        'GrpSideBar
        '
        Me.GrpSideBar.Controls.Add(Me.lblLastPrice)
        Me.GrpSideBar.Controls.Add(Me.TxtLastPrice)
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
        Me.GrpSideBar.Location = New System.Drawing.Point(567, 21)
        Me.GrpSideBar.Name = "GrpSideBar"
        Me.GrpSideBar.Size = New System.Drawing.Size(315, 487)
        Me.GrpSideBar.TabIndex = 6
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
        Me.CmbExchange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExchange.Properties.DropDownRows = 8
        Me.CmbExchange.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbExchange.Properties.HotTrackItems = False
        Me.CmbExchange.Properties.NullText = ""
        Me.CmbExchange.Properties.PopupWidth = 350
        Me.CmbExchange.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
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
        Me.CmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSecCode.Properties.DropDownRows = 8
        Me.CmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbSecCode.Properties.HotTrackItems = False
        Me.CmbSecCode.Properties.NullText = ""
        Me.CmbSecCode.Properties.PopupWidth = 350
        Me.CmbSecCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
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
        Me.BtnAdd.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnAdd.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnAdd.Location = New System.Drawing.Point(104, 246)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(100, 56)
        Me.BtnAdd.TabIndex = 11
        Me.BtnAdd.Text = "BtnAdd"
        '
        'dvpNew
        '
        Me.dvpNew.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'gvColStockName
        '
        Me.gvColStockName.Caption = "gvColStockName"
        Me.gvColStockName.FieldName = "StockName"
        Me.gvColStockName.Name = "gvColStockName"
        Me.gvColStockName.OptionsColumn.AllowEdit = False
        Me.gvColStockName.Visible = True
        Me.gvColStockName.VisibleIndex = 1
        '
        'FormRadarStockPriceAlertManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.GrpAlert)
        Me.Controls.Add(Me.pHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRadarStockPriceAlertManager"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockPriceAlertManager"
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.GrpAlert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpAlert.ResumeLayout(False)
        CType(Me.GridAlertList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpSideBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSideBar.ResumeLayout(False)
        Me.GrpSideBar.PerformLayout()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCutLostPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTargetSellPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTargetBuyPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExchange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents LbSubTitle As System.Windows.Forms.Label
    Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents GrpAlert As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GrpSideBar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblLastPrice As System.Windows.Forms.Label
    Friend WithEvents TxtLastPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCutLostPrice As System.Windows.Forms.Label
    Friend WithEvents lblSellPrice As System.Windows.Forms.Label
    Friend WithEvents lblBuyPrice As System.Windows.Forms.Label
    Friend WithEvents TxtCutLostPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTargetSellPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTargetBuyPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecCurrency As System.Windows.Forms.Label
    Friend WithEvents TxtSecName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSecName As System.Windows.Forms.Label
    Friend WithEvents lblExchange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExchange As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridAlertList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTargetBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTargetSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCutLostPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpNew As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents RepositoryItemButtonDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gvColStockName As DevExpress.XtraGrid.Columns.GridColumn
End Class
