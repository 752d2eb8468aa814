Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.CalcFAExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcFAExRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcFAExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcFAExRate.Properties.Mask.EditMask = "n12"
        Me.CalcFAExRate.Size = New System.Drawing.Size(122, 22)
        Me.CalcFAExRate.TabIndex = 30
        Me.CalcFAExRate.Tag = "FA"
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule8.ErrorText = "Enter Ex Rate"
        ConditionValidationRule8.Value1 = 0
        Me.DxFA.SetValidationRule(Me.CalcFAExRate, ConditionValidationRule8)
        Me.LabelControl44.Appearance.Options.UseTextOptions = True
        Me.LabelControl44.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Location = New System.Drawing.Point(364, 126)
        Me.LabelControl44.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(99, 18)
        Me.LabelControl44.TabIndex = 31
        Me.LabelControl44.Text = "lblExchange Rate"
        Me.calcFAUnitFaceValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.calcFAUnitFaceValue.Location = New System.Drawing.Point(455, 23)
        Me.calcFAUnitFaceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.calcFAUnitFaceValue.Name = "calcFAUnitFaceValue"
        Me.calcFAUnitFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcFAUnitFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.calcFAUnitFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcFAUnitFaceValue.Properties.Mask.EditMask = "n0"
        Me.calcFAUnitFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calcFAUnitFaceValue.Size = New System.Drawing.Size(122, 22)
        Me.calcFAUnitFaceValue.TabIndex = 24
        Me.calcFAUnitFaceValue.Tag = "FA"
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule9.ErrorText = "This value is not valid"
        ConditionValidationRule9.Value1 = 0
        Me.DxFA.SetValidationRule(Me.calcFAUnitFaceValue, ConditionValidationRule9)
        Me.LabelControl34.Location = New System.Drawing.Point(365, 25)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl34.TabIndex = 27
        Me.LabelControl34.Text = "lblQuantity"
        Me.CalcFACostPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcFACostPrice.Location = New System.Drawing.Point(455, 91)
        Me.CalcFACostPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcFACostPrice.Name = "CalcFACostPrice"
        Me.CalcFACostPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcFACostPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcFACostPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcFACostPrice.Properties.DisplayFormat.FormatString = "###,##0.0000;(###,##0.0000)"
        Me.CalcFACostPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CalcFACostPrice.Properties.Mask.EditMask = "n12"
        Me.CalcFACostPrice.Size = New System.Drawing.Size(122, 22)
        Me.CalcFACostPrice.TabIndex = 26
        Me.CalcFACostPrice.Tag = "FA"
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule10.ErrorText = "Enter Cost Price"
        Me.DxFA.SetValidationRule(Me.CalcFACostPrice, ConditionValidationRule10)
        Me.LabelControl35.Location = New System.Drawing.Point(364, 94)
        Me.LabelControl35.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(41, 16)
        Me.LabelControl35.TabIndex = 29
        Me.LabelControl35.Text = "lblPrice"
        Me.CalcFAOpenPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcFAOpenPrice.Location = New System.Drawing.Point(455, 57)
        Me.CalcFAOpenPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcFAOpenPrice.Name = "CalcFAOpenPrice"
        Me.CalcFAOpenPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcFAOpenPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcFAOpenPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcFAOpenPrice.Properties.Mask.EditMask = "n12"
        Me.CalcFAOpenPrice.Size = New System.Drawing.Size(122, 22)
        Me.CalcFAOpenPrice.TabIndex = 25
        Me.CalcFAOpenPrice.Tag = "FA"
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule11.ErrorText = "Enter Open Price"
        ConditionValidationRule11.Value1 = 0
        Me.DxFADO.SetValidationRule(Me.CalcFAOpenPrice, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule12.ErrorText = "Please enter Open Price"
        Me.DxFA.SetValidationRule(Me.CalcFAOpenPrice, ConditionValidationRule12)
        Me.LabelControl36.Appearance.Options.UseTextOptions = True
        Me.LabelControl36.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl36.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl36.Location = New System.Drawing.Point(364, 58)
        Me.LabelControl36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(112, 18)
        Me.LabelControl36.TabIndex = 28
        Me.LabelControl36.Text = "lblOpen Ref Price"
        Me.cmbFAStockCode.Location = New System.Drawing.Point(164, 65)
        Me.cmbFAStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFAStockCode.Name = "cmbFAStockCode"
        Me.cmbFAStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFAStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbFAStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "+", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFAStockCode.Properties.DropDownRows = 8
        Me.cmbFAStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFAStockCode.Properties.HotTrackItems = False
        Me.cmbFAStockCode.Properties.NullText = ""
        Me.cmbFAStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFAStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFAStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFAStockCode.Size = New System.Drawing.Size(177, 22)
        Me.cmbFAStockCode.TabIndex = 18
        Me.cmbFAStockCode.Tag = "FA"
        Me.cmbFAStockCode.ToolTip = "Please select stockcode"
        Me.cmbFAStockCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Question
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "Please choose a stock code"
        Me.DxFA.SetValidationRule(Me.cmbFAStockCode, ConditionValidationRule13)
        Me.LabelControl31.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl31.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl31.Appearance.Options.UseImage = True
        Me.LabelControl31.Appearance.Options.UseImageAlign = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl31.Location = New System.Drawing.Point(16, 63)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(129, 26)
        Me.LabelControl31.TabIndex = 20
        Me.LabelControl31.Text = "lblStock Code"
        Me.RadioFATrnCode.AutoSizeInLayoutControl = True
        Me.RadioFATrnCode.EditValue = "DO"
        Me.RadioFATrnCode.Location = New System.Drawing.Point(159, 6)
        Me.RadioFATrnCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioFATrnCode.Name = "RadioFATrnCode"
        Me.RadioFATrnCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioFATrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioFATrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioFATrnCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("DO", "Open"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DC", "Close"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DF", "Non-Parcel")})
        Me.RadioFATrnCode.Size = New System.Drawing.Size(177, 60)
        Me.RadioFATrnCode.TabIndex = 19
        Me.RadioFATrnCode.Tag = "FA"
        Me.RadioFATrnCode.ToolTip = "Select Transaction Code"
        Me.RadioFATrnCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.LabelControl32.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl32.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl32.Appearance.Options.UseImage = True
        Me.LabelControl32.Appearance.Options.UseImageAlign = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl32.Location = New System.Drawing.Point(16, 16)
        Me.LabelControl32.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl32.TabIndex = 21
        Me.LabelControl32.Text = "lblTransaction Type"
        Me.dtpFAMaturityDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpFAMaturityDate.Enabled = False
        Me.dtpFAMaturityDate.Location = New System.Drawing.Point(164, 97)
        Me.dtpFAMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpFAMaturityDate.Name = "dtpFAMaturityDate"
        Me.dtpFAMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.dtpFAMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFAMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpFAMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpFAMaturityDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpFAMaturityDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpFAMaturityDate.Size = New System.Drawing.Size(114, 22)
        Me.dtpFAMaturityDate.TabIndex = 23
        Me.dtpFAMaturityDate.Tag = "FA"
        Me.dtpFAMaturityDate.ToolTip = "Please select maturity date"
        Me.LabelControl33.Location = New System.Drawing.Point(16, 101)
        Me.LabelControl33.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(89, 16)
        Me.LabelControl33.TabIndex = 22
        Me.LabelControl33.Text = "lblMaturity Date"
        Me.TPDLN.Controls.Add(Me.PanelControl3)
        Me.TPDLN.Controls.Add(Me.CalcLNCustodian)
        Me.TPDLN.Controls.Add(Me.cmbLNStockCode)
        Me.TPDLN.Controls.Add(Me.LabelControl47)
        Me.TPDLN.Controls.Add(Me.LabelControl48)
        Me.TPDLN.Controls.Add(Me.CalcLNStamp)
        Me.TPDLN.Controls.Add(Me.LabelControl49)
        Me.TPDLN.Controls.Add(Me.RadioLNTrnCode)
        Me.TPDLN.Controls.Add(Me.LabelControl50)
        Me.TPDLN.Controls.Add(Me.CalcLNClearing)
        Me.TPDLN.Controls.Add(Me.LabelControl51)
        Me.TPDLN.Controls.Add(Me.dtpLNMaturityDate)
        Me.TPDLN.Controls.Add(Me.LabelControl52)
        Me.TPDLN.Controls.Add(Me.CalcLNBrokerage)
        Me.TPDLN.Controls.Add(Me.LabelControl53)
        Me.TPDLN.Controls.Add(Me.CalcLNUnitFaceValue)
        Me.TPDLN.Controls.Add(Me.LabelControl54)
        Me.TPDLN.Controls.Add(Me.CalcLNCostPrice)
        Me.TPDLN.Controls.Add(Me.LabelControl55)
        Me.TPDLN.Controls.Add(Me.CalcLNExRate)
        Me.TPDLN.Controls.Add(Me.LabelControl57)
        Me.TPDLN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TPDLN.Name = "TPDLN"
        Me.TPDLN.PageVisible = False
        Me.TPDLN.ShowCloseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.TPDLN.Size = New System.Drawing.Size(1270, 230)
        Me.TPDLN.Tag = "DL"
        Me.TPDLN.Text = "Link Notes"
        Me.PanelControl3.Controls.Add(Me.btnLNBreachDetail)
        Me.PanelControl3.Controls.Add(Me.btnLNAdd)
        Me.PanelControl3.Controls.Add(Me.btnLNClear)
        Me.PanelControl3.Controls.Add(Me.btnLNSearch)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(1160, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(110, 230)
        Me.PanelControl3.TabIndex = 48
        Me.btnLNBreachDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLNBreachDetail.Enabled = False
        Me.btnLNBreachDetail.ImageOptions.Image = My.Resources.Resources.Calculator
        Me.btnLNBreachDetail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLNBreachDetail.Location = New System.Drawing.Point(2, 133)
        Me.btnLNBreachDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLNBreachDetail.Name = "btnLNBreachDetail"
        Me.btnLNBreachDetail.Size = New System.Drawing.Size(106, 44)
        Me.btnLNBreachDetail.TabIndex = 28
        Me.btnLNBreachDetail.Tag = "LN"
        Me.btnLNBreachDetail.Text = "lblBreach"
        Me.btnLNAdd.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLNAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnLNAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLNAdd.Location = New System.Drawing.Point(2, 89)
        Me.btnLNAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLNAdd.Name = "btnLNAdd"
        Me.btnLNAdd.Size = New System.Drawing.Size(106, 44)
        Me.btnLNAdd.TabIndex = 23
        Me.btnLNAdd.Tag = "LN"
        Me.btnLNAdd.Text = "lblAdd"
        Me.btnLNClear.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLNClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnLNClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLNClear.Location = New System.Drawing.Point(2, 45)
        Me.btnLNClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLNClear.Name = "btnLNClear"
        Me.btnLNClear.Size = New System.Drawing.Size(106, 44)
        Me.btnLNClear.TabIndex = 27
        Me.btnLNClear.Tag = "LN"
        Me.btnLNClear.Text = "lblCancel"
        Me.btnLNSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLNSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnLNSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnLNSearch.Location = New System.Drawing.Point(2, 2)
        Me.btnLNSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLNSearch.Name = "btnLNSearch"
        Me.btnLNSearch.Size = New System.Drawing.Size(106, 43)
        Me.btnLNSearch.TabIndex = 26
        Me.btnLNSearch.Tag = "LN"
        Me.btnLNSearch.Text = "lblSearch"
        Me.CalcLNCustodian.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcLNCustodian.Location = New System.Drawing.Point(686, 117)
        Me.CalcLNCustodian.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNCustodian.Name = "CalcLNCustodian"
        Me.CalcLNCustodian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNCustodian.Properties.Mask.EditMask = "n2"
        Me.CalcLNCustodian.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNCustodian.Size = New System.Drawing.Size(121, 22)
        Me.CalcLNCustodian.TabIndex = 46
        Me.CalcLNCustodian.Tag = "LN"
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule14.ErrorText = "Enter Custodian Fee"
        Me.DxLN.SetValidationRule(Me.CalcLNCustodian, ConditionValidationRule14)
        Me.cmbLNStockCode.Location = New System.Drawing.Point(159, 52)
        Me.cmbLNStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbLNStockCode.Name = "cmbLNStockCode"
        Me.cmbLNStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        EditorButtonImageOptions4.EnableTransparency = False
        Me.cmbLNStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "+", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbLNStockCode.Properties.DropDownRows = 8
        Me.cmbLNStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbLNStockCode.Properties.HotTrackItems = False
        Me.cmbLNStockCode.Properties.NullText = ""
        Me.cmbLNStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLNStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLNStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNStockCode.Size = New System.Drawing.Size(177, 22)
        Me.cmbLNStockCode.TabIndex = 26
        Me.cmbLNStockCode.Tag = "LN"
        Me.cmbLNStockCode.ToolTip = "Please select stockcode"
        Me.cmbLNStockCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Question
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "Choose stock code"
        Me.DxLN.SetValidationRule(Me.cmbLNStockCode, ConditionValidationRule15)
        Me.LabelControl47.Appearance.Options.UseTextOptions = True
        Me.LabelControl47.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl47.Location = New System.Drawing.Point(587, 122)
        Me.LabelControl47.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(99, 17)
        Me.LabelControl47.TabIndex = 47
        Me.LabelControl47.Text = "lblCustodian Fee"
        Me.LabelControl48.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl48.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl48.Appearance.Options.UseImage = True
        Me.LabelControl48.Appearance.Options.UseImageAlign = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl48.Location = New System.Drawing.Point(16, 49)
        Me.LabelControl48.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(129, 26)
        Me.LabelControl48.TabIndex = 32
        Me.LabelControl48.Text = "lblStock Code"
        Me.CalcLNStamp.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcLNStamp.Location = New System.Drawing.Point(686, 84)
        Me.CalcLNStamp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNStamp.Name = "CalcLNStamp"
        Me.CalcLNStamp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNStamp.Properties.Mask.EditMask = "n2"
        Me.CalcLNStamp.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNStamp.Size = New System.Drawing.Size(121, 22)
        Me.CalcLNStamp.TabIndex = 44
        Me.CalcLNStamp.Tag = "LN"
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule16.ErrorText = "Enter Stamp Duty"
        Me.DxLN.SetValidationRule(Me.CalcLNStamp, ConditionValidationRule16)
        Me.LabelControl49.Appearance.Options.UseTextOptions = True
        Me.LabelControl49.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl49.Location = New System.Drawing.Point(589, 87)
        Me.LabelControl49.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(75, 21)
        Me.LabelControl49.TabIndex = 45
        Me.LabelControl49.Text = "lblStamp Duty"
        Me.RadioLNTrnCode.AutoSizeInLayoutControl = True
        Me.RadioLNTrnCode.EditValue = "DO"
        Me.RadioLNTrnCode.Location = New System.Drawing.Point(159, 21)
        Me.RadioLNTrnCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioLNTrnCode.Name = "RadioLNTrnCode"
        Me.RadioLNTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioLNTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioLNTrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioLNTrnCode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("DP", "Purchase"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DS", "Sell")})
        Me.RadioLNTrnCode.Size = New System.Drawing.Size(177, 23)
        Me.RadioLNTrnCode.TabIndex = 28
        Me.RadioLNTrnCode.Tag = "LN"
        Me.RadioLNTrnCode.ToolTip = "Select Transaction Code"
        Me.RadioLNTrnCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule17.ErrorText = "Choose a Transaction Type"
        Me.DxLN.SetValidationRule(Me.RadioLNTrnCode, ConditionValidationRule17)
        Me.LabelControl50.Appearance.Image = My.Resources.Resources.Fendaren_Search_S
        Me.LabelControl50.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelControl50.Appearance.Options.UseImage = True
        Me.LabelControl50.Appearance.Options.UseImageAlign = True
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl50.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl50.Location = New System.Drawing.Point(16, 21)
        Me.LabelControl50.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(129, 23)
        Me.LabelControl50.TabIndex = 34
        Me.LabelControl50.Text = "lblTransaction Type"
        Me.CalcLNClearing.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcLNClearing.Location = New System.Drawing.Point(686, 52)
        Me.CalcLNClearing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNClearing.Name = "CalcLNClearing"
        Me.CalcLNClearing.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNClearing.Properties.Mask.EditMask = "n2"
        Me.CalcLNClearing.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNClearing.Size = New System.Drawing.Size(121, 22)
        Me.CalcLNClearing.TabIndex = 41
        Me.CalcLNClearing.Tag = "LN"
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule18.ErrorText = "Enter Clearing Fee"
        Me.DxLN.SetValidationRule(Me.CalcLNClearing, ConditionValidationRule18)
        Me.LabelControl51.Appearance.Options.UseTextOptions = True
        Me.LabelControl51.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl51.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl51.Location = New System.Drawing.Point(589, 54)
        Me.LabelControl51.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl51.TabIndex = 43
        Me.LabelControl51.Text = "lblClearing Fee"
        Me.dtpLNMaturityDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpLNMaturityDate.Enabled = False
        Me.dtpLNMaturityDate.Location = New System.Drawing.Point(159, 85)
        Me.dtpLNMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpLNMaturityDate.Name = "dtpLNMaturityDate"
        Me.dtpLNMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.dtpLNMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLNMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpLNMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLNMaturityDate.Properties.DisplayFormat.FormatString = "dd-MMM-yy"
        Me.dtpLNMaturityDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpLNMaturityDate.Size = New System.Drawing.Size(114, 22)
        Me.dtpLNMaturityDate.TabIndex = 42
        Me.dtpLNMaturityDate.Tag = "LN"
        Me.dtpLNMaturityDate.ToolTip = "Please select maturity date"
        Me.LabelControl52.Location = New System.Drawing.Point(16, 89)
        Me.LabelControl52.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(89, 16)
        Me.LabelControl52.TabIndex = 38
        Me.LabelControl52.Text = "lblMaturity Date"
        Me.CalcLNBrokerage.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcLNBrokerage.Location = New System.Drawing.Point(686, 21)
        Me.CalcLNBrokerage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNBrokerage.Name = "CalcLNBrokerage"
        Me.CalcLNBrokerage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNBrokerage.Properties.Mask.EditMask = "n2"
        Me.CalcLNBrokerage.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNBrokerage.Size = New System.Drawing.Size(121, 22)
        Me.CalcLNBrokerage.TabIndex = 39
        Me.CalcLNBrokerage.Tag = "LN"
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule19.ErrorText = "Enter Brokerage"
        Me.DxLN.SetValidationRule(Me.CalcLNBrokerage, ConditionValidationRule19)
        Me.LabelControl53.Appearance.Options.UseTextOptions = True
        Me.LabelControl53.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl53.Location = New System.Drawing.Point(589, 21)
        Me.LabelControl53.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(97, 18)
        Me.LabelControl53.TabIndex = 40
        Me.LabelControl53.Text = "lblBrokerage Fee"
        Me.CalcLNUnitFaceValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcLNUnitFaceValue.Location = New System.Drawing.Point(437, 21)
        Me.CalcLNUnitFaceValue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNUnitFaceValue.Name = "CalcLNUnitFaceValue"
        Me.CalcLNUnitFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcLNUnitFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcLNUnitFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNUnitFaceValue.Properties.Mask.EditMask = "n0"
        Me.CalcLNUnitFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNUnitFaceValue.Size = New System.Drawing.Size(129, 22)
        Me.CalcLNUnitFaceValue.TabIndex = 27
        Me.CalcLNUnitFaceValue.Tag = "LN"
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule20.ErrorText = "Enter Unit Face Value"
        ConditionValidationRule20.Value1 = 0
        Me.DxLN.SetValidationRule(Me.CalcLNUnitFaceValue, ConditionValidationRule20)
        Me.LabelControl54.Location = New System.Drawing.Point(343, 23)
        Me.LabelControl54.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl54.TabIndex = 33
        Me.LabelControl54.Text = "lblQuantity"
        Me.CalcLNCostPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CalcLNCostPrice.Location = New System.Drawing.Point(437, 53)
        Me.CalcLNCostPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNCostPrice.Name = "CalcLNCostPrice"
        Me.CalcLNCostPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNCostPrice.Properties.Mask.EditMask = "n4"
        Me.CalcLNCostPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNCostPrice.Size = New System.Drawing.Size(129, 22)
        Me.CalcLNCostPrice.TabIndex = 30
        Me.CalcLNCostPrice.Tag = "LN"
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule21.ErrorText = "Enter Price"
        ConditionValidationRule21.Value1 = 0
        Me.DxLN.SetValidationRule(Me.CalcLNCostPrice, ConditionValidationRule21)
        Me.LabelControl55.Location = New System.Drawing.Point(343, 58)
        Me.LabelControl55.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(41, 16)
        Me.LabelControl55.TabIndex = 36
        Me.LabelControl55.Text = "lblPrice"
        Me.CalcLNExRate.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CalcLNExRate.Location = New System.Drawing.Point(437, 84)
        Me.CalcLNExRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcLNExRate.Name = "CalcLNExRate"
        Me.CalcLNExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcLNExRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcLNExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcLNExRate.Properties.Mask.EditMask = "n5"
        Me.CalcLNExRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcLNExRate.Size = New System.Drawing.Size(129, 22)
        Me.CalcLNExRate.TabIndex = 31
        Me.CalcLNExRate.Tag = "LN"
        Me.LabelControl57.Appearance.Options.UseTextOptions = True
        Me.LabelControl57.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl57.Location = New System.Drawing.Point(343, 85)
        Me.LabelControl57.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(99, 18)
        Me.LabelControl57.TabIndex = 37
        Me.LabelControl57.Text = "lblExchange Rate"
        Me.TPDOP.Controls.Add(Me.lblDerType)
        Me.TPDOP.Controls.Add(Me.RadioOPDType)
    End Sub
End Class
