<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSPoolOrderAdhoc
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSPoolOrderAdhoc))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColUnGnL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.ChkFund = New DevExpress.XtraEditors.CheckEdit()
        Me.LblFundCode = New System.Windows.Forms.Label()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblTotalOrderProceed = New System.Windows.Forms.Label()
        Me.TxtTotalOrderProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LblLastPrice = New System.Windows.Forms.Label()
        Me.TxtLastPrice = New DevExpress.XtraEditors.TextEdit()
        Me.BtnCreateOrders = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.LblQuantity = New System.Windows.Forms.Label()
        Me.LblCashAvailable = New System.Windows.Forms.Label()
        Me.TxtCashAvailable = New DevExpress.XtraEditors.TextEdit()
        Me.CmbSec = New FendarenControls.FendarenLookUpEdit()
        Me.LblStock = New DevExpress.XtraEditors.LabelControl()
        Me.LblStrategy = New System.Windows.Forms.Label()
        Me.ChkCmbStrategy = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTranType = New System.Windows.Forms.Label()
        Me.GridHolding = New DevExpress.XtraGrid.GridControl()
        Me.GvHolding = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColSellQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DvpBuy = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.ChkFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTotalOrderProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCashAvailable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCmbStrategy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpBuy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColUnGnL
        '
        Me.GvColUnGnL.Caption = "UnGnL"
        Me.GvColUnGnL.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnGnL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnGnL.FieldName = "UnGnL"
        Me.GvColUnGnL.MinWidth = 30
        Me.GvColUnGnL.Name = "GvColUnGnL"
        Me.GvColUnGnL.OptionsColumn.AllowEdit = False
        Me.GvColUnGnL.Visible = True
        Me.GvColUnGnL.VisibleIndex = 6
        Me.GvColUnGnL.Width = 198
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.ChkFund)
        Me.PnTop.Controls.Add(Me.LblFundCode)
        Me.PnTop.Controls.Add(Me.CmbFundCode)
        Me.PnTop.Controls.Add(Me.LblTotalOrderProceed)
        Me.PnTop.Controls.Add(Me.TxtTotalOrderProceed)
        Me.PnTop.Controls.Add(Me.LblLastPrice)
        Me.PnTop.Controls.Add(Me.TxtLastPrice)
        Me.PnTop.Controls.Add(Me.BtnCreateOrders)
        Me.PnTop.Controls.Add(Me.TxtQuantity)
        Me.PnTop.Controls.Add(Me.LblQuantity)
        Me.PnTop.Controls.Add(Me.LblCashAvailable)
        Me.PnTop.Controls.Add(Me.TxtCashAvailable)
        Me.PnTop.Controls.Add(Me.CmbSec)
        Me.PnTop.Controls.Add(Me.LblStock)
        Me.PnTop.Controls.Add(Me.LblStrategy)
        Me.PnTop.Controls.Add(Me.ChkCmbStrategy)
        Me.PnTop.Controls.Add(Me.CmbTranType)
        Me.PnTop.Controls.Add(Me.LblTranType)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1917, 187)
        Me.PnTop.TabIndex = 0
        '
        'ChkFund
        '
        Me.ChkFund.Location = New System.Drawing.Point(988, 25)
        Me.ChkFund.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkFund.Name = "ChkFund"
        Me.ChkFund.Properties.Caption = ""
        Me.ChkFund.Size = New System.Drawing.Size(34, 25)
        Me.ChkFund.TabIndex = 1
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSize = True
        Me.LblFundCode.Location = New System.Drawing.Point(548, 28)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(130, 19)
        Me.LblFundCode.TabIndex = 27
        Me.LblFundCode.Text = "Port. Fund Code:"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Enabled = False
        Me.CmbFundCode.Location = New System.Drawing.Point(754, 23)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        EditorButtonImageOptions1.EnableTransparency = False
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 262, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 262, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 262, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...", 30, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbFundCode.TabIndex = 10
        '
        'LblTotalOrderProceed
        '
        Me.LblTotalOrderProceed.AutoSize = True
        Me.LblTotalOrderProceed.Location = New System.Drawing.Point(548, 142)
        Me.LblTotalOrderProceed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTotalOrderProceed.Name = "LblTotalOrderProceed"
        Me.LblTotalOrderProceed.Size = New System.Drawing.Size(158, 19)
        Me.LblTotalOrderProceed.TabIndex = 25
        Me.LblTotalOrderProceed.Text = "Total Order Proceed:"
        Me.LblTotalOrderProceed.Visible = False
        '
        'TxtTotalOrderProceed
        '
        Me.TxtTotalOrderProceed.Location = New System.Drawing.Point(754, 137)
        Me.TxtTotalOrderProceed.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtTotalOrderProceed.Name = "TxtTotalOrderProceed"
        Me.TxtTotalOrderProceed.Properties.ReadOnly = True
        Me.TxtTotalOrderProceed.Size = New System.Drawing.Size(225, 26)
        Me.TxtTotalOrderProceed.TabIndex = 7
        Me.TxtTotalOrderProceed.Visible = False
        '
        'LblLastPrice
        '
        Me.LblLastPrice.AutoSize = True
        Me.LblLastPrice.Location = New System.Drawing.Point(548, 104)
        Me.LblLastPrice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLastPrice.Name = "LblLastPrice"
        Me.LblLastPrice.Size = New System.Drawing.Size(82, 19)
        Me.LblLastPrice.TabIndex = 23
        Me.LblLastPrice.Text = "Last Price:"
        Me.LblLastPrice.Visible = False
        '
        'TxtLastPrice
        '
        Me.TxtLastPrice.Location = New System.Drawing.Point(754, 99)
        Me.TxtLastPrice.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtLastPrice.Name = "TxtLastPrice"
        Me.TxtLastPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLastPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLastPrice.Size = New System.Drawing.Size(225, 26)
        Me.TxtLastPrice.TabIndex = 6
        Me.TxtLastPrice.Visible = False
        '
        'BtnCreateOrders
        '
        Me.BtnCreateOrders.Appearance.Options.UseTextOptions = True
        Me.BtnCreateOrders.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnCreateOrders.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnCreateOrders.ImageOptions.ImageToTextIndent = 5
        Me.BtnCreateOrders.ImageOptions.SvgImage = CType(resources.GetObject("BtnCreateOrders.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnCreateOrders.Location = New System.Drawing.Point(1719, 101)
        Me.BtnCreateOrders.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnCreateOrders.Name = "BtnCreateOrders"
        Me.BtnCreateOrders.Size = New System.Drawing.Size(180, 66)
        Me.BtnCreateOrders.TabIndex = 8
        Me.BtnCreateOrders.Text = "Create Orders"
        '
        'TxtQuantity
        '
        Me.TxtQuantity.Location = New System.Drawing.Point(240, 137)
        Me.TxtQuantity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtQuantity.Name = "TxtQuantity"
        Me.TxtQuantity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtQuantity.Properties.Appearance.Options.UseBackColor = True
        Me.TxtQuantity.Size = New System.Drawing.Size(225, 26)
        Me.TxtQuantity.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpBuy.SetValidationRule(Me.TxtQuantity, ConditionValidationRule1)
        Me.TxtQuantity.Visible = False
        '
        'LblQuantity
        '
        Me.LblQuantity.AutoSize = True
        Me.LblQuantity.Location = New System.Drawing.Point(58, 142)
        Me.LblQuantity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(121, 19)
        Me.LblQuantity.TabIndex = 21
        Me.LblQuantity.Text = "Order Quantity:"
        Me.LblQuantity.Visible = False
        '
        'LblCashAvailable
        '
        Me.LblCashAvailable.AutoSize = True
        Me.LblCashAvailable.Location = New System.Drawing.Point(548, 66)
        Me.LblCashAvailable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCashAvailable.Name = "LblCashAvailable"
        Me.LblCashAvailable.Size = New System.Drawing.Size(159, 19)
        Me.LblCashAvailable.TabIndex = 20
        Me.LblCashAvailable.Text = "Total Cash Available:"
        Me.LblCashAvailable.Visible = False
        '
        'TxtCashAvailable
        '
        Me.TxtCashAvailable.Location = New System.Drawing.Point(754, 61)
        Me.TxtCashAvailable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtCashAvailable.Name = "TxtCashAvailable"
        Me.TxtCashAvailable.Properties.ReadOnly = True
        Me.TxtCashAvailable.Size = New System.Drawing.Size(225, 26)
        Me.TxtCashAvailable.TabIndex = 5
        Me.TxtCashAvailable.Visible = False
        '
        'CmbSec
        '
        Me.CmbSec.Location = New System.Drawing.Point(240, 99)
        Me.CmbSec.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbSec.Name = "CmbSec"
        Me.CmbSec.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSec.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSec.Properties.DropDownRows = 8
        Me.CmbSec.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSec.Properties.HotTrackItems = False
        Me.CmbSec.Properties.NullText = ""
        Me.CmbSec.Properties.PopupFormMinSize = New System.Drawing.Size(450, 0)
        Me.CmbSec.Properties.PopupWidth = 525
        Me.CmbSec.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbSec.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbSec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSec.Size = New System.Drawing.Size(225, 26)
        Me.CmbSec.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpBuy.SetValidationRule(Me.CmbSec, ConditionValidationRule2)
        Me.CmbSec.Visible = False
        '
        'LblStock
        '
        Me.LblStock.Location = New System.Drawing.Point(63, 104)
        Me.LblStock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblStock.Name = "LblStock"
        Me.LblStock.Size = New System.Drawing.Size(85, 19)
        Me.LblStock.TabIndex = 18
        Me.LblStock.Text = "Stock Code:"
        Me.LblStock.Visible = False
        '
        'LblStrategy
        '
        Me.LblStrategy.AutoSize = True
        Me.LblStrategy.Location = New System.Drawing.Point(58, 66)
        Me.LblStrategy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblStrategy.Name = "LblStrategy"
        Me.LblStrategy.Size = New System.Drawing.Size(73, 19)
        Me.LblStrategy.TabIndex = 16
        Me.LblStrategy.Text = "Strategy:"
        '
        'ChkCmbStrategy
        '
        Me.ChkCmbStrategy.EditValue = ""
        Me.ChkCmbStrategy.Location = New System.Drawing.Point(240, 61)
        Me.ChkCmbStrategy.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkCmbStrategy.Name = "ChkCmbStrategy"
        Me.ChkCmbStrategy.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ChkCmbStrategy.Properties.Appearance.Options.UseBackColor = True
        Me.ChkCmbStrategy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChkCmbStrategy.Properties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.ChkCmbStrategy.Properties.PopupFormMinSize = New System.Drawing.Size(450, 585)
        Me.ChkCmbStrategy.Size = New System.Drawing.Size(225, 26)
        Me.ChkCmbStrategy.TabIndex = 2
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(240, 23)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbTranType.Size = New System.Drawing.Size(112, 26)
        Me.CmbTranType.TabIndex = 0
        '
        'LblTranType
        '
        Me.LblTranType.AutoSize = True
        Me.LblTranType.Location = New System.Drawing.Point(58, 28)
        Me.LblTranType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(137, 19)
        Me.LblTranType.TabIndex = 14
        Me.LblTranType.Text = "Transaction Type:"
        '
        'GridHolding
        '
        Me.GridHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHolding.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridHolding.Location = New System.Drawing.Point(0, 187)
        Me.GridHolding.MainView = Me.GvHolding
        Me.GridHolding.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridHolding.Name = "GridHolding"
        Me.GridHolding.Size = New System.Drawing.Size(1917, 819)
        Me.GridHolding.TabIndex = 9
        Me.GridHolding.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvHolding})
        '
        'GvHolding
        '
        Me.GvHolding.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColSellQty, Me.GvColqStockCode, Me.GvColStockName, Me.GvColUnitFaceValue, Me.GvColMarketValueFC, Me.GvColUnGnL})
        Me.GvHolding.DetailHeight = 512
        GridFormatRule1.Column = Me.GvColUnGnL
        GridFormatRule1.ColumnApplyTo = Me.GvColUnGnL
        GridFormatRule1.Name = "Profit"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Green
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue1.Value1 = "0"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColUnGnL
        GridFormatRule2.ColumnApplyTo = Me.GvColUnGnL
        GridFormatRule2.Name = "Loss"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GvHolding.FormatRules.Add(GridFormatRule1)
        Me.GvHolding.FormatRules.Add(GridFormatRule2)
        Me.GvHolding.GridControl = Me.GridHolding
        Me.GvHolding.Name = "GvHolding"
        Me.GvHolding.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.GvHolding.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvHolding.OptionsSelection.MultiSelect = True
        Me.GvHolding.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GvHolding.OptionsView.ShowGroupPanel = False
        Me.GvHolding.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColUnitFaceValue, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColSellQty
        '
        Me.GvColSellQty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColSellQty.AppearanceCell.Options.UseBackColor = True
        Me.GvColSellQty.Caption = "Sell Quantity"
        Me.GvColSellQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSellQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSellQty.FieldName = "SellQty"
        Me.GvColSellQty.MinWidth = 187
        Me.GvColSellQty.Name = "GvColSellQty"
        Me.GvColSellQty.Visible = True
        Me.GvColSellQty.VisibleIndex = 1
        Me.GvColSellQty.Width = 187
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.MinWidth = 30
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.OptionsColumn.AllowEdit = False
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 2
        Me.GvColqStockCode.Width = 186
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.MinWidth = 30
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 3
        Me.GvColStockName.Width = 186
        '
        'GvColUnitFaceValue
        '
        Me.GvColUnitFaceValue.Caption = "Unit Face Value"
        Me.GvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.GvColUnitFaceValue.MinWidth = 30
        Me.GvColUnitFaceValue.Name = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.GvColUnitFaceValue.Visible = True
        Me.GvColUnitFaceValue.VisibleIndex = 4
        Me.GvColUnitFaceValue.Width = 186
        '
        'GvColMarketValueFC
        '
        Me.GvColMarketValueFC.Caption = "Market Value"
        Me.GvColMarketValueFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketValueFC.FieldName = "MarketValueFC"
        Me.GvColMarketValueFC.MinWidth = 30
        Me.GvColMarketValueFC.Name = "GvColMarketValueFC"
        Me.GvColMarketValueFC.OptionsColumn.AllowEdit = False
        Me.GvColMarketValueFC.Visible = True
        Me.GvColMarketValueFC.VisibleIndex = 5
        Me.GvColMarketValueFC.Width = 186
        '
        'DvpBuy
        '
        Me.DvpBuy.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRSPoolOrderAdhoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1917, 1006)
        Me.Controls.Add(Me.GridHolding)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormRSPoolOrderAdhoc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Adhoc Order"
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.ChkFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTotalOrderProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLastPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCashAvailable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCmbStrategy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvHolding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpBuy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblTranType As System.Windows.Forms.Label
    Friend WithEvents LblStrategy As System.Windows.Forms.Label
    Friend WithEvents ChkCmbStrategy As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CmbSec As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblQuantity As System.Windows.Forms.Label
    Friend WithEvents LblCashAvailable As System.Windows.Forms.Label
    Friend WithEvents TxtCashAvailable As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnCreateOrders As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridHolding As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvHolding As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnGnL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DvpBuy As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblTotalOrderProceed As System.Windows.Forms.Label
    Friend WithEvents TxtTotalOrderProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblLastPrice As System.Windows.Forms.Label
    Friend WithEvents TxtLastPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkFund As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblFundCode As System.Windows.Forms.Label
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GvColSellQty As DevExpress.XtraGrid.Columns.GridColumn
End Class
