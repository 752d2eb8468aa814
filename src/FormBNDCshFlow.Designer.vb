<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBNDCshFlow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBNDCshFlow))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpNewPrice = New DevExpress.XtraEditors.GroupControl()
        Me.PictureEditSearch = New DevExpress.XtraEditors.PictureEdit()
        Me.LblCashflowRate = New DevExpress.XtraEditors.LabelControl()
        Me.calCashflowRate = New DevExpress.XtraEditors.CalcEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.LblBalMatValue = New DevExpress.XtraEditors.LabelControl()
        Me.calBalMaturityVal = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpHistDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GCCashflowRate = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HistoryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RcmbSource = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colBalanceMaturityValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Repcombo1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.colCashflowRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.dvpAdd = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpNewPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNewPrice.SuspendLayout()
        CType(Me.PictureEditSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calCashflowRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calBalMaturityVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpHistDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpHistDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GCCashflowRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RcmbSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Repcombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNewPrice
        '
        Me.grpNewPrice.Controls.Add(Me.PictureEditSearch)
        Me.grpNewPrice.Controls.Add(Me.LblCashflowRate)
        Me.grpNewPrice.Controls.Add(Me.calCashflowRate)
        Me.grpNewPrice.Controls.Add(Me.btnAdd)
        Me.grpNewPrice.Controls.Add(Me.LblBalMatValue)
        Me.grpNewPrice.Controls.Add(Me.calBalMaturityVal)
        Me.grpNewPrice.Controls.Add(Me.LabelControl3)
        Me.grpNewPrice.Controls.Add(Me.cmbSource)
        Me.grpNewPrice.Controls.Add(Me.dtpHistDate)
        Me.grpNewPrice.Controls.Add(Me.LabelControl1)
        Me.grpNewPrice.Controls.Add(Me.LabelControl2)
        Me.grpNewPrice.Controls.Add(Me.CmbStockCode)
        Me.grpNewPrice.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpNewPrice.Location = New System.Drawing.Point(0, 62)
        Me.grpNewPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpNewPrice.Name = "grpNewPrice"
        Me.grpNewPrice.Size = New System.Drawing.Size(635, 199)
        Me.grpNewPrice.TabIndex = 50
        Me.grpNewPrice.Text = "lStock Code and Price Details"
        '
        'PictureEditSearch
        '
        Me.PictureEditSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureEditSearch.EditValue = CType(resources.GetObject("PictureEditSearch.EditValue"), Object)
        Me.PictureEditSearch.Location = New System.Drawing.Point(385, 63)
        Me.PictureEditSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEditSearch.Name = "PictureEditSearch"
        Me.PictureEditSearch.Size = New System.Drawing.Size(29, 30)
        Me.PictureEditSearch.TabIndex = 37
        '
        'LblCashflowRate
        '
        Me.LblCashflowRate.Location = New System.Drawing.Point(21, 170)
        Me.LblCashflowRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCashflowRate.Name = "LblCashflowRate"
        Me.LblCashflowRate.Size = New System.Drawing.Size(99, 16)
        Me.LblCashflowRate.TabIndex = 36
        Me.LblCashflowRate.Text = "LblCashflowRate:"
        '
        'calCashflowRate
        '
        Me.calCashflowRate.Location = New System.Drawing.Point(174, 164)
        Me.calCashflowRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calCashflowRate.Name = "calCashflowRate"
        Me.calCashflowRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calCashflowRate.Properties.Appearance.Options.UseBackColor = True
        Me.calCashflowRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calCashflowRate.Properties.DisplayFormat.FormatString = "f8"
        Me.calCashflowRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calCashflowRate.Size = New System.Drawing.Size(171, 22)
        ToolTipTitleItem1.Text = "Cashflow Rate"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Key in Cashflow Rate."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.calCashflowRate.SuperTip = SuperToolTip1
        Me.calCashflowRate.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.calCashflowRate, ConditionValidationRule1)
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(512, 122)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem2.Text = "Add"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "fClick To Add The Price into Grid."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnAdd.SuperTip = SuperToolTip2
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "l&Add"
        '
        'LblBalMatValue
        '
        Me.LblBalMatValue.Location = New System.Drawing.Point(21, 135)
        Me.LblBalMatValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblBalMatValue.Name = "LblBalMatValue"
        Me.LblBalMatValue.Size = New System.Drawing.Size(91, 16)
        Me.LblBalMatValue.TabIndex = 32
        Me.LblBalMatValue.Text = "LblBalMatValue:"
        '
        'calBalMaturityVal
        '
        Me.calBalMaturityVal.Location = New System.Drawing.Point(174, 132)
        Me.calBalMaturityVal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calBalMaturityVal.Name = "calBalMaturityVal"
        Me.calBalMaturityVal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calBalMaturityVal.Properties.Appearance.Options.UseBackColor = True
        Me.calBalMaturityVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calBalMaturityVal.Properties.Mask.EditMask = "f4"
        Me.calBalMaturityVal.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem3.Text = "Price"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "fPlease Key in Price."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.calBalMaturityVal.SuperTip = SuperToolTip3
        Me.calBalMaturityVal.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.calBalMaturityVal, ConditionValidationRule2)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(21, 103)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "lSource:"
        '
        'cmbSource
        '
        Me.cmbSource.Location = New System.Drawing.Point(174, 100)
        Me.cmbSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSource.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSource.Properties.Items.AddRange(New Object() {"INCOME", "CAPITAL"})
        Me.cmbSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSource.Size = New System.Drawing.Size(117, 22)
        ToolTipTitleItem4.Text = "Source"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "fPlease Select Price Source."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbSource.SuperTip = SuperToolTip4
        Me.cmbSource.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.cmbSource, ConditionValidationRule3)
        '
        'dtpHistDate
        '
        Me.dtpHistDate.EditValue = Nothing
        Me.dtpHistDate.Location = New System.Drawing.Point(174, 36)
        Me.dtpHistDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpHistDate.Name = "dtpHistDate"
        Me.dtpHistDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpHistDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpHistDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpHistDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpHistDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem5.Text = "tPrice Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "tPlease Select a Price Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpHistDate.SuperTip = SuperToolTip5
        Me.dtpHistDate.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.dtpHistDate, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.dtpHistDate, ConditionValidationRule5)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 39)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "lStart Date:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(21, 71)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl2.TabIndex = 27
        Me.LabelControl2.Text = "lStock Code:"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(174, 68)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem6.Text = "Stock Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "fOption-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CmbStockCode.SuperTip = SuperToolTip6
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.CmbStockCode, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpAdd.SetValidationRule(Me.CmbStockCode, ConditionValidationRule7)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 492)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(635, 62)
        Me.PanelControl1.TabIndex = 51
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(512, 6)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 49)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "l&Save"
        '
        'GCCashflowRate
        '
        Me.GCCashflowRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCCashflowRate.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GCCashflowRate.Location = New System.Drawing.Point(0, 261)
        Me.GCCashflowRate.MainView = Me.GridView
        Me.GCCashflowRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GCCashflowRate.Name = "GCCashflowRate"
        Me.GCCashflowRate.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.Repcombo1, Me.RepositoryItemButtonEdit1, Me.RcmbSource})
        Me.GCCashflowRate.Size = New System.Drawing.Size(635, 231)
        Me.GCCashflowRate.TabIndex = 52
        Me.GCCashflowRate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.HistoryDate, Me.gvColStockCode, Me.gvColSource, Me.colBalanceMaturityValue, Me.colCashflowRate, Me.gvColDelete})
        Me.GridView.DetailHeight = 431
        Me.GridView.GridControl = Me.GCCashflowRate
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'HistoryDate
        '
        Me.HistoryDate.Caption = "colHistoryDate"
        Me.HistoryDate.FieldName = "HistoryDate"
        Me.HistoryDate.MinWidth = 23
        Me.HistoryDate.Name = "HistoryDate"
        Me.HistoryDate.OptionsColumn.AllowEdit = False
        Me.HistoryDate.Visible = True
        Me.HistoryDate.VisibleIndex = 0
        Me.HistoryDate.Width = 90
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "fStock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 23
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 156
        '
        'gvColSource
        '
        Me.gvColSource.Caption = "fSource"
        Me.gvColSource.ColumnEdit = Me.RcmbSource
        Me.gvColSource.FieldName = "Source"
        Me.gvColSource.MinWidth = 23
        Me.gvColSource.Name = "gvColSource"
        Me.gvColSource.Visible = True
        Me.gvColSource.VisibleIndex = 2
        Me.gvColSource.Width = 73
        '
        'RcmbSource
        '
        Me.RcmbSource.AutoHeight = False
        Me.RcmbSource.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RcmbSource.Items.AddRange(New Object() {"INCOME", "CAPITAL"})
        Me.RcmbSource.Name = "RcmbSource"
        '
        'colBalanceMaturityValue
        '
        Me.colBalanceMaturityValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.colBalanceMaturityValue.AppearanceCell.Options.UseBackColor = True
        Me.colBalanceMaturityValue.Caption = "colBalanceMaturityValue"
        Me.colBalanceMaturityValue.ColumnEdit = Me.Repcombo1
        Me.colBalanceMaturityValue.FieldName = "BalanceMaturityValue"
        Me.colBalanceMaturityValue.MinWidth = 23
        Me.colBalanceMaturityValue.Name = "colBalanceMaturityValue"
        Me.colBalanceMaturityValue.Visible = True
        Me.colBalanceMaturityValue.VisibleIndex = 4
        Me.colBalanceMaturityValue.Width = 252
        '
        'Repcombo1
        '
        Me.Repcombo1.AutoHeight = False
        Me.Repcombo1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Repcombo1.Name = "Repcombo1"
        '
        'colCashflowRate
        '
        Me.colCashflowRate.Caption = "colCashflowRate"
        Me.colCashflowRate.FieldName = "CashFlowRate"
        Me.colCashflowRate.MinWidth = 23
        Me.colCashflowRate.Name = "colCashflowRate"
        Me.colCashflowRate.Visible = True
        Me.colCashflowRate.VisibleIndex = 3
        Me.colCashflowRate.Width = 87
        '
        'gvColDelete
        '
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColDelete.MinWidth = 23
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 5
        Me.gvColDelete.Width = 38
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = My.Resources.Resources.Fendaren_Delete_S
        ToolTipTitleItem7.Text = "Delete"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click To Delete Selected Record."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'dvpAdd
        '
        Me.dvpAdd.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpSearch
        '
        Me.dvpSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(635, 62)
        Me.PnHeader.TabIndex = 62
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
        Me.PicHeader.EditValue = My.Resources.Resources.FundStrategy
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
        'FormBNDCshFlow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 554)
        Me.Controls.Add(Me.GCCashflowRate)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpNewPrice)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormBNDCshFlow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormBNDCshFlow"
        CType(Me.grpNewPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNewPrice.ResumeLayout(False)
        Me.grpNewPrice.PerformLayout()
        CType(Me.PictureEditSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calCashflowRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calBalMaturityVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpHistDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpHistDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GCCashflowRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RcmbSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Repcombo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpNewPrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblBalMatValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calBalMaturityVal As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSource As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtpHistDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GCCashflowRate As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HistoryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalanceMaturityValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Repcombo1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents dvpAdd As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents colCashflowRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblCashflowRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calCashflowRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dvpSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents RcmbSource As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PictureEditSearch As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
