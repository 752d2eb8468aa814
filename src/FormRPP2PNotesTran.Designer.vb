<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPP2PNotesTran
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GcBondDetails = New DevExpress.XtraEditors.GroupControl()
        Me.CmbMasterID = New FendarenControls.FendarenLookUpEdit()
        Me.LblMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblGrossCouponRate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcGrossCouponRate = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.dtpMaturityDt = New DevExpress.XtraEditors.DateEdit()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.chkReduceCost = New DevExpress.XtraEditors.CheckEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.chkCrossTrade = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.LblUnit = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBndTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblLCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.DvpValid = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GcBondDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcBondDetails.SuspendLayout()
        CType(Me.CmbMasterID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcGrossCouponRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.chkReduceCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrossTrade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBndTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpValid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcBondDetails
        '
        Me.GcBondDetails.Controls.Add(Me.CmbMasterID)
        Me.GcBondDetails.Controls.Add(Me.LblMasterID)
        Me.GcBondDetails.Controls.Add(Me.dtpPayDate)
        Me.GcBondDetails.Controls.Add(Me.LblPayDate)
        Me.GcBondDetails.Controls.Add(Me.LblGrossCouponRate)
        Me.GcBondDetails.Controls.Add(Me.CalcGrossCouponRate)
        Me.GcBondDetails.Controls.Add(Me.CalcUnit)
        Me.GcBondDetails.Controls.Add(Me.dtpMaturityDt)
        Me.GcBondDetails.Controls.Add(Me.pFooter)
        Me.GcBondDetails.Controls.Add(Me.chkReduceCost)
        Me.GcBondDetails.Controls.Add(Me.LblFundCode)
        Me.GcBondDetails.Controls.Add(Me.CmbFundCode)
        Me.GcBondDetails.Controls.Add(Me.chkCrossTrade)
        Me.GcBondDetails.Controls.Add(Me.dtpAccDate)
        Me.GcBondDetails.Controls.Add(Me.LblAccountingDate)
        Me.GcBondDetails.Controls.Add(Me.picBuySell)
        Me.GcBondDetails.Controls.Add(Me.LblUnit)
        Me.GcBondDetails.Controls.Add(Me.CmbBndTranMode)
        Me.GcBondDetails.Controls.Add(Me.LblTranType)
        Me.GcBondDetails.Controls.Add(Me.cmbCounterParty)
        Me.GcBondDetails.Controls.Add(Me.CmbStockCode)
        Me.GcBondDetails.Controls.Add(Me.LblMaturityDate)
        Me.GcBondDetails.Controls.Add(Me.dtpNCD)
        Me.GcBondDetails.Controls.Add(Me.LblNCD)
        Me.GcBondDetails.Controls.Add(Me.dtpLCD)
        Me.GcBondDetails.Controls.Add(Me.LblLCD)
        Me.GcBondDetails.Controls.Add(Me.dtpTradeDate)
        Me.GcBondDetails.Controls.Add(Me.LblTradeDate)
        Me.GcBondDetails.Controls.Add(Me.LblCounterParty)
        Me.GcBondDetails.Controls.Add(Me.CalcPrice)
        Me.GcBondDetails.Controls.Add(Me.LblPrice)
        Me.GcBondDetails.Controls.Add(Me.LblStockCode)
        Me.GcBondDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcBondDetails.Location = New System.Drawing.Point(0, 0)
        Me.GcBondDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GcBondDetails.Name = "GcBondDetails"
        Me.GcBondDetails.Size = New System.Drawing.Size(685, 644)
        Me.GcBondDetails.TabIndex = 39
        Me.GcBondDetails.Text = "GcBondDetails"
        '
        'CmbMasterID
        '
        Me.CmbMasterID.Location = New System.Drawing.Point(280, 161)
        Me.CmbMasterID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbMasterID.Name = "CmbMasterID"
        Me.CmbMasterID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMasterID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMasterID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMasterID.Properties.DropDownRows = 8
        Me.CmbMasterID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMasterID.Properties.HotTrackItems = False
        Me.CmbMasterID.Properties.NullText = ""
        Me.CmbMasterID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMasterID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbMasterID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMasterID.Size = New System.Drawing.Size(202, 26)
        Me.CmbMasterID.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpValid.SetValidationRule(Me.CmbMasterID, ConditionValidationRule1)
        '
        'LblMasterID
        '
        Me.LblMasterID.Location = New System.Drawing.Point(93, 164)
        Me.LblMasterID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblMasterID.Name = "LblMasterID"
        Me.LblMasterID.Size = New System.Drawing.Size(84, 19)
        Me.LblMasterID.TabIndex = 100
        Me.LblMasterID.Text = "LblMasterID"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.EnterMoveNextControl = True
        Me.dtpPayDate.Location = New System.Drawing.Point(280, 420)
        Me.dtpPayDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpPayDate.Size = New System.Drawing.Size(202, 26)
        Me.dtpPayDate.TabIndex = 17
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpValid.SetValidationRule(Me.dtpPayDate, ConditionValidationRule2)
        '
        'LblPayDate
        '
        Me.LblPayDate.Location = New System.Drawing.Point(93, 423)
        Me.LblPayDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblPayDate.Name = "LblPayDate"
        Me.LblPayDate.Size = New System.Drawing.Size(78, 19)
        Me.LblPayDate.TabIndex = 99
        Me.LblPayDate.Text = "LblPayDate"
        '
        'LblGrossCouponRate
        '
        Me.LblGrossCouponRate.Location = New System.Drawing.Point(93, 312)
        Me.LblGrossCouponRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblGrossCouponRate.Name = "LblGrossCouponRate"
        Me.LblGrossCouponRate.Size = New System.Drawing.Size(147, 19)
        Me.LblGrossCouponRate.TabIndex = 97
        Me.LblGrossCouponRate.Text = "LblGrossCouponRate"
        '
        'CalcGrossCouponRate
        '
        Me.CalcGrossCouponRate.Enabled = False
        Me.CalcGrossCouponRate.EnterMoveNextControl = True
        Me.CalcGrossCouponRate.Location = New System.Drawing.Point(280, 309)
        Me.CalcGrossCouponRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcGrossCouponRate.Name = "CalcGrossCouponRate"
        Me.CalcGrossCouponRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcGrossCouponRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcGrossCouponRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcGrossCouponRate.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcGrossCouponRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcGrossCouponRate.Properties.MaxLength = 20
        Me.CalcGrossCouponRate.Properties.Precision = 8
        Me.CalcGrossCouponRate.Size = New System.Drawing.Size(202, 26)
        Me.CalcGrossCouponRate.TabIndex = 9
        '
        'CalcUnit
        '
        Me.CalcUnit.EnterMoveNextControl = True
        Me.CalcUnit.Location = New System.Drawing.Point(280, 457)
        Me.CalcUnit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcUnit.Name = "CalcUnit"
        Me.CalcUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcUnit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcUnit.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUnit.Properties.MaxLength = 20
        Me.CalcUnit.Properties.Precision = 8
        Me.CalcUnit.Size = New System.Drawing.Size(202, 26)
        Me.CalcUnit.TabIndex = 18
        '
        'dtpMaturityDt
        '
        Me.dtpMaturityDt.EditValue = Nothing
        Me.dtpMaturityDt.Enabled = False
        Me.dtpMaturityDt.EnterMoveNextControl = True
        Me.dtpMaturityDt.Location = New System.Drawing.Point(280, 272)
        Me.dtpMaturityDt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpMaturityDt.Name = "dtpMaturityDt"
        Me.dtpMaturityDt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpMaturityDt.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDt.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpMaturityDt.Size = New System.Drawing.Size(202, 26)
        Me.dtpMaturityDt.TabIndex = 8
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(2, 543)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(681, 99)
        Me.pFooter.TabIndex = 95
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(521, 11)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(149, 76)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save Current Price List."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSave.SuperTip = SuperToolTip1
        Me.BtnSave.TabIndex = 30
        Me.BtnSave.Text = "BtnSave"
        '
        'chkReduceCost
        '
        Me.chkReduceCost.Location = New System.Drawing.Point(356, 50)
        Me.chkReduceCost.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkReduceCost.Name = "chkReduceCost"
        Me.chkReduceCost.Properties.Caption = "ChkReduceCost"
        Me.chkReduceCost.Size = New System.Drawing.Size(179, 25)
        Me.chkReduceCost.TabIndex = 2
        Me.chkReduceCost.Visible = False
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(93, 90)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(92, 19)
        Me.LblFundCode.TabIndex = 93
        Me.LblFundCode.Text = "LblFundCode"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(280, 87)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...", 26, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(202, 26)
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select the fund code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbFundCode.SuperTip = SuperToolTip2
        Me.CmbFundCode.TabIndex = 3
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DvpValid.SetValidationRule(Me.CmbFundCode, ConditionValidationRule9)
        '
        'chkCrossTrade
        '
        Me.chkCrossTrade.Location = New System.Drawing.Point(520, 182)
        Me.chkCrossTrade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCrossTrade.Name = "chkCrossTrade"
        Me.chkCrossTrade.Properties.Caption = "CrossTrade"
        Me.chkCrossTrade.Size = New System.Drawing.Size(124, 25)
        Me.chkCrossTrade.TabIndex = 83
        Me.chkCrossTrade.Visible = False
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(280, 383)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpAccDate.Size = New System.Drawing.Size(202, 26)
        Me.dtpAccDate.TabIndex = 16
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DvpValid.SetValidationRule(Me.dtpAccDate, ConditionValidationRule10)
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(93, 386)
        Me.LblAccountingDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(132, 19)
        Me.LblAccountingDate.TabIndex = 79
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'picBuySell
        '
        Me.picBuySell.Image = My.Resources.Resources.Fendaren_Char_Buy
        Me.picBuySell.Location = New System.Drawing.Point(532, 39)
        Me.picBuySell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(112, 109)
        Me.picBuySell.TabIndex = 77
        Me.picBuySell.TabStop = False
        '
        'LblUnit
        '
        Me.LblUnit.Location = New System.Drawing.Point(93, 460)
        Me.LblUnit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(50, 19)
        Me.LblUnit.TabIndex = 46
        Me.LblUnit.Text = "LblUnit"
        '
        'CmbBndTranMode
        '
        Me.CmbBndTranMode.EditValue = "Buy"
        Me.CmbBndTranMode.Location = New System.Drawing.Point(280, 50)
        Me.CmbBndTranMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbBndTranMode.Name = "CmbBndTranMode"
        Me.CmbBndTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.CmbBndTranMode.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmbBndTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndTranMode.Properties.Appearance.Options.UseForeColor = True
        Me.CmbBndTranMode.Properties.AutoComplete = False
        Me.CmbBndTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndTranMode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CmbBndTranMode.Size = New System.Drawing.Size(68, 26)
        ToolTipTitleItem3.Text = "Transaction Mode"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buy OR Sell"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbBndTranMode.SuperTip = SuperToolTip3
        Me.CmbBndTranMode.TabIndex = 1
        '
        'LblTranType
        '
        Me.LblTranType.Location = New System.Drawing.Point(93, 53)
        Me.LblTranType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(89, 19)
        Me.LblTranType.TabIndex = 44
        Me.LblTranType.Text = "LblTranType"
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.Location = New System.Drawing.Point(507, 247)
        Me.cmbCounterParty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCounterParty.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCounterParty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCounterParty.Properties.DropDownRows = 8
        Me.cmbCounterParty.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCounterParty.Properties.HotTrackItems = False
        Me.cmbCounterParty.Properties.NullText = ""
        Me.cmbCounterParty.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCounterParty.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCounterParty.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCounterParty.Size = New System.Drawing.Size(137, 26)
        Me.cmbCounterParty.TabIndex = 18
        Me.cmbCounterParty.Visible = False
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(280, 124)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(202, 26)
        Me.CmbStockCode.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpValid.SetValidationRule(Me.CmbStockCode, ConditionValidationRule3)
        '
        'LblMaturityDate
        '
        Me.LblMaturityDate.Location = New System.Drawing.Point(93, 275)
        Me.LblMaturityDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblMaturityDate.Name = "LblMaturityDate"
        Me.LblMaturityDate.Size = New System.Drawing.Size(110, 19)
        Me.LblMaturityDate.TabIndex = 27
        Me.LblMaturityDate.Text = "LblMaturityDate"
        '
        'dtpNCD
        '
        Me.dtpNCD.EditValue = Nothing
        Me.dtpNCD.Enabled = False
        Me.dtpNCD.EnterMoveNextControl = True
        Me.dtpNCD.Location = New System.Drawing.Point(280, 235)
        Me.dtpNCD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpNCD.Name = "dtpNCD"
        Me.dtpNCD.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNCD.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpNCD.Size = New System.Drawing.Size(202, 26)
        Me.dtpNCD.TabIndex = 7
        '
        'LblNCD
        '
        Me.LblNCD.Location = New System.Drawing.Point(93, 238)
        Me.LblNCD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblNCD.Name = "LblNCD"
        Me.LblNCD.Size = New System.Drawing.Size(53, 19)
        Me.LblNCD.TabIndex = 25
        Me.LblNCD.Text = "LblNCD"
        '
        'dtpLCD
        '
        Me.dtpLCD.EditValue = Nothing
        Me.dtpLCD.Enabled = False
        Me.dtpLCD.EnterMoveNextControl = True
        Me.dtpLCD.Location = New System.Drawing.Point(280, 198)
        Me.dtpLCD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpLCD.Name = "dtpLCD"
        Me.dtpLCD.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLCD.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpLCD.Size = New System.Drawing.Size(202, 26)
        Me.dtpLCD.TabIndex = 6
        '
        'LblLCD
        '
        Me.LblLCD.Location = New System.Drawing.Point(93, 201)
        Me.LblLCD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblLCD.Name = "LblLCD"
        Me.LblLCD.Size = New System.Drawing.Size(50, 19)
        Me.LblLCD.TabIndex = 23
        Me.LblLCD.Text = "LblLCD"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.EnterMoveNextControl = True
        Me.dtpTradeDate.Location = New System.Drawing.Point(280, 346)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Properties.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpTradeDate.Size = New System.Drawing.Size(202, 26)
        Me.dtpTradeDate.TabIndex = 15
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpValid.SetValidationRule(Me.dtpTradeDate, ConditionValidationRule4)
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(93, 349)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(94, 19)
        Me.LblTradeDate.TabIndex = 21
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'LblCounterParty
        '
        Me.LblCounterParty.Location = New System.Drawing.Point(520, 217)
        Me.LblCounterParty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblCounterParty.Name = "LblCounterParty"
        Me.LblCounterParty.Size = New System.Drawing.Size(113, 19)
        Me.LblCounterParty.TabIndex = 17
        Me.LblCounterParty.Text = "LblCounterParty"
        Me.LblCounterParty.Visible = False
        '
        'CalcPrice
        '
        Me.CalcPrice.EnterMoveNextControl = True
        Me.CalcPrice.Location = New System.Drawing.Point(280, 494)
        Me.CalcPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcPrice.Name = "CalcPrice"
        Me.CalcPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPrice.Properties.DisplayFormat.FormatString = "f4"
        Me.CalcPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcPrice.Properties.MaxLength = 20
        Me.CalcPrice.Properties.Precision = 8
        Me.CalcPrice.Size = New System.Drawing.Size(202, 26)
        Me.CalcPrice.TabIndex = 19
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(93, 497)
        Me.LblPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(55, 19)
        Me.LblPrice.TabIndex = 11
        Me.LblPrice.Text = "LblPrice"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(93, 127)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(95, 19)
        Me.LblStockCode.TabIndex = 2
        Me.LblStockCode.Text = "LblStockCode"
        '
        'FormRPP2PNotesTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 644)
        Me.Controls.Add(Me.GcBondDetails)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRPP2PNotesTran"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRPP2PNotesTran"
        CType(Me.GcBondDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcBondDetails.ResumeLayout(False)
        Me.GcBondDetails.PerformLayout()
        CType(Me.CmbMasterID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcGrossCouponRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDt.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.chkReduceCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrossTrade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBndTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpValid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcBondDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkCrossTrade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblAccountingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBndTranMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCounterParty As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpNCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblNCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLCD As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblLCD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCounterParty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents chkReduceCost As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picBuySell As PictureBox
    Friend WithEvents DvpValid As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dtpMaturityDt As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CalcUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblGrossCouponRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcGrossCouponRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dtpPayDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblPayDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbMasterID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblMasterID As DevExpress.XtraEditors.LabelControl
End Class
