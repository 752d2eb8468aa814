Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim ConditionValidationRule91 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule92 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule93 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule94 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule95 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule96 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule97 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule98 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule99 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule100 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule101 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule102 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule103 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule104 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        '
        'BondP3
        '
        Me.BondP3.Name = "BondP3"
        Me.BondP3.Size = New System.Drawing.Size(925, 543)
        Me.BondP3.Text = "BondP3Text"
        '
        'gcBondPG3Floater
        '
        Me.gcBondPG3Floater.Controls.Add(Me.txtBndSpread)
        Me.gcBondPG3Floater.Controls.Add(Me.lblBndSpread)
        Me.gcBondPG3Floater.Controls.Add(Me.CmbVariationType)
        Me.gcBondPG3Floater.Controls.Add(Me.LblVariationType)
        Me.gcBondPG3Floater.Controls.Add(Me.CmbBNDBenchmark)
        Me.gcBondPG3Floater.Controls.Add(Me.LblBenchmark)
        Me.gcBondPG3Floater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBondPG3Floater.Location = New System.Drawing.Point(0, 267)
        Me.gcBondPG3Floater.Margin = New System.Windows.Forms.Padding(4)
        Me.gcBondPG3Floater.Name = "gcBondPG3Floater"
        Me.gcBondPG3Floater.Size = New System.Drawing.Size(925, 276)
        Me.gcBondPG3Floater.TabIndex = 2
        Me.gcBondPG3Floater.Text = "gcBondPG3Floater"
        '
        'txtBndSpread
        '
        Me.txtBndSpread.EditValue = "0"
        Me.txtBndSpread.Location = New System.Drawing.Point(243, 102)
        Me.txtBndSpread.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBndSpread.Name = "txtBndSpread"
        Me.txtBndSpread.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBndSpread.Properties.Appearance.Options.UseBackColor = True
        Me.txtBndSpread.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBndSpread.Properties.MaskSettings.Set("isAutoComplete", False)
        Me.txtBndSpread.Properties.MaskSettings.Set("isOptimistic", False)
        Me.txtBndSpread.Size = New System.Drawing.Size(152, 22)
        Me.txtBndSpread.TabIndex = 36
        ConditionValidationRule91.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule91.ErrorText = "This value is not valid"
        Me.dvpBndP2.SetValidationRule(Me.txtBndSpread, ConditionValidationRule91)
        '
        'lblBndSpread
        '
        Me.lblBndSpread.Location = New System.Drawing.Point(52, 106)
        Me.lblBndSpread.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndSpread.Name = "lblBndSpread"
        Me.lblBndSpread.Size = New System.Drawing.Size(75, 16)
        Me.lblBndSpread.TabIndex = 37
        Me.lblBndSpread.Text = "lblBndSpread"
        '
        'CmbVariationType
        '
        Me.CmbVariationType.Location = New System.Drawing.Point(243, 60)
        Me.CmbVariationType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbVariationType.Name = "CmbVariationType"
        Me.CmbVariationType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbVariationType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbVariationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbVariationType.Size = New System.Drawing.Size(152, 22)
        Me.CmbVariationType.TabIndex = 35
        ConditionValidationRule92.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule92.ErrorText = "This value is not valid"
        Me.dvpBndP3.SetValidationRule(Me.CmbVariationType, ConditionValidationRule92)
        '
        'LblVariationType
        '
        Me.LblVariationType.Location = New System.Drawing.Point(52, 63)
        Me.LblVariationType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblVariationType.Name = "LblVariationType"
        Me.LblVariationType.Size = New System.Drawing.Size(95, 16)
        Me.LblVariationType.TabIndex = 34
        Me.LblVariationType.Text = "LblVariationType"
        '
        'CmbBNDBenchmark
        '
        Me.CmbBNDBenchmark.Location = New System.Drawing.Point(243, 145)
        Me.CmbBNDBenchmark.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBNDBenchmark.Name = "CmbBNDBenchmark"
        Me.CmbBNDBenchmark.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBNDBenchmark.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBNDBenchmark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBNDBenchmark.Properties.DropDownRows = 8
        Me.CmbBNDBenchmark.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbBNDBenchmark.Properties.HotTrackItems = False
        Me.CmbBNDBenchmark.Properties.NullText = ""
        Me.CmbBNDBenchmark.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBNDBenchmark.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbBNDBenchmark.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBNDBenchmark.Size = New System.Drawing.Size(175, 22)
        Me.CmbBNDBenchmark.TabIndex = 0
        ConditionValidationRule93.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule93.ErrorText = "This value is not valid"
        Me.dvpBndP3.SetValidationRule(Me.CmbBNDBenchmark, ConditionValidationRule93)
        '
        'LblBenchmark
        '
        Me.LblBenchmark.Location = New System.Drawing.Point(52, 149)
        Me.LblBenchmark.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBenchmark.Name = "LblBenchmark"
        Me.LblBenchmark.Size = New System.Drawing.Size(80, 16)
        Me.LblBenchmark.TabIndex = 2
        Me.LblBenchmark.Text = "LblBenchmark"
        '
        'gcBondPG3Inflation
        '
        Me.gcBondPG3Inflation.Controls.Add(Me.LblBNDBaseIVal)
        Me.gcBondPG3Inflation.Controls.Add(Me.TxtBNDBaseIVal)
        Me.gcBondPG3Inflation.Controls.Add(Me.CMBBNDIndexCalcCode)
        Me.gcBondPG3Inflation.Controls.Add(Me.LblIndexCalcCode)
        Me.gcBondPG3Inflation.Controls.Add(Me.CMBBndIndexCode)
        Me.gcBondPG3Inflation.Controls.Add(Me.LblBndIndexCode)
        Me.gcBondPG3Inflation.Controls.Add(Me.CmbIndexType)
        Me.gcBondPG3Inflation.Controls.Add(Me.LblBndIndexType)
        Me.gcBondPG3Inflation.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcBondPG3Inflation.Location = New System.Drawing.Point(0, 0)
        Me.gcBondPG3Inflation.Margin = New System.Windows.Forms.Padding(4)
        Me.gcBondPG3Inflation.Name = "gcBondPG3Inflation"
        Me.gcBondPG3Inflation.Size = New System.Drawing.Size(925, 267)
        Me.gcBondPG3Inflation.TabIndex = 1
        Me.gcBondPG3Inflation.Text = "gcBondPG3"
        '
        'LblBNDBaseIVal
        '
        Me.LblBNDBaseIVal.Location = New System.Drawing.Point(52, 187)
        Me.LblBNDBaseIVal.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBNDBaseIVal.Name = "LblBNDBaseIVal"
        Me.LblBNDBaseIVal.Size = New System.Drawing.Size(88, 16)
        Me.LblBNDBaseIVal.TabIndex = 35
        Me.LblBNDBaseIVal.Text = "LblBNDBaseIVal"
        '
        'TxtBNDBaseIVal
        '
        Me.TxtBNDBaseIVal.EditValue = "0"
        Me.TxtBNDBaseIVal.Location = New System.Drawing.Point(243, 185)
        Me.TxtBNDBaseIVal.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBNDBaseIVal.Name = "TxtBNDBaseIVal"
        Me.TxtBNDBaseIVal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtBNDBaseIVal.Properties.Appearance.Options.UseBackColor = True
        Me.TxtBNDBaseIVal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtBNDBaseIVal.Properties.MaskSettings.Set("isAutoComplete", False)
        Me.TxtBNDBaseIVal.Properties.MaskSettings.Set("isOptimistic", False)
        Me.TxtBNDBaseIVal.Size = New System.Drawing.Size(152, 22)
        Me.TxtBNDBaseIVal.TabIndex = 34
        ConditionValidationRule94.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule94.ErrorText = "This value is not valid"
        Me.dvpBndP2.SetValidationRule(Me.TxtBNDBaseIVal, ConditionValidationRule94)
        '
        'CMBBNDIndexCalcCode
        '
        Me.CMBBNDIndexCalcCode.Location = New System.Drawing.Point(243, 140)
        Me.CMBBNDIndexCalcCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CMBBNDIndexCalcCode.Name = "CMBBNDIndexCalcCode"
        Me.CMBBNDIndexCalcCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBBNDIndexCalcCode.Properties.Appearance.Options.UseBackColor = True
        Me.CMBBNDIndexCalcCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CMBBNDIndexCalcCode.Size = New System.Drawing.Size(152, 22)
        Me.CMBBNDIndexCalcCode.TabIndex = 33
        ConditionValidationRule95.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule95.ErrorText = "This value is not valid"
        Me.dvpBndP3.SetValidationRule(Me.CMBBNDIndexCalcCode, ConditionValidationRule95)
        '
        'LblIndexCalcCode
        '
        Me.LblIndexCalcCode.Location = New System.Drawing.Point(52, 143)
        Me.LblIndexCalcCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblIndexCalcCode.Name = "LblIndexCalcCode"
        Me.LblIndexCalcCode.Size = New System.Drawing.Size(100, 16)
        Me.LblIndexCalcCode.TabIndex = 32
        Me.LblIndexCalcCode.Text = "LblIndexCalcCode"
        '
        'CMBBndIndexCode
        '
        Me.CMBBndIndexCode.Location = New System.Drawing.Point(243, 95)
        Me.CMBBndIndexCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CMBBndIndexCode.Name = "CMBBndIndexCode"
        Me.CMBBndIndexCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CMBBndIndexCode.Properties.Appearance.Options.UseBackColor = True
        Me.CMBBndIndexCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CMBBndIndexCode.Properties.DropDownRows = 8
        Me.CMBBndIndexCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CMBBndIndexCode.Properties.HotTrackItems = False
        Me.CMBBndIndexCode.Properties.NullText = ""
        Me.CMBBndIndexCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CMBBndIndexCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CMBBndIndexCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CMBBndIndexCode.Size = New System.Drawing.Size(152, 22)
        Me.CMBBndIndexCode.TabIndex = 30
        ConditionValidationRule96.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule96.ErrorText = "This value is not valid"
        Me.dvpBndP3.SetValidationRule(Me.CMBBndIndexCode, ConditionValidationRule96)
        '
        'LblBndIndexCode
        '
        Me.LblBndIndexCode.Location = New System.Drawing.Point(52, 98)
        Me.LblBndIndexCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBndIndexCode.Name = "LblBndIndexCode"
        Me.LblBndIndexCode.Size = New System.Drawing.Size(97, 16)
        Me.LblBndIndexCode.TabIndex = 31
        Me.LblBndIndexCode.Text = "LblBndIndexCode"
        '
        'CmbIndexType
        '
        Me.CmbIndexType.Location = New System.Drawing.Point(243, 50)
        Me.CmbIndexType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbIndexType.Name = "CmbIndexType"
        Me.CmbIndexType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIndexType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIndexType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbIndexType.Size = New System.Drawing.Size(175, 22)
        Me.CmbIndexType.TabIndex = 29
        ConditionValidationRule97.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule97.ErrorText = "This value is not valid"
        Me.dvpBndP3.SetValidationRule(Me.CmbIndexType, ConditionValidationRule97)
        '
        'LblBndIndexType
        '
        Me.LblBndIndexType.Location = New System.Drawing.Point(52, 54)
        Me.LblBndIndexType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBndIndexType.Name = "LblBndIndexType"
        Me.LblBndIndexType.Size = New System.Drawing.Size(75, 16)
        Me.LblBndIndexType.TabIndex = 2
        Me.LblBndIndexType.Text = "LblIndexType"
        '
        'IRSMain
        '
        Me.IRSMain.Controls.Add(Me.gcIRSMain)
        Me.IRSMain.DescriptionText = ""
        Me.IRSMain.Margin = New System.Windows.Forms.Padding(4)
        Me.IRSMain.Name = "IRSMain"
        Me.IRSMain.Size = New System.Drawing.Size(925, 543)
        Me.IRSMain.Text = "IRSMainText"
        '
        'gcIRSMain
        '
        Me.gcIRSMain.Controls.Add(Me.pcTxIRSCurrAll)
        Me.gcIRSMain.Controls.Add(Me.pcTxtIRSCurr1)
        Me.gcIRSMain.Controls.Add(Me.pcIRSAll)
        Me.gcIRSMain.Controls.Add(Me.pcIRSCurrPair)
        Me.gcIRSMain.Controls.Add(Me.lblIRSStockDesc)
        Me.gcIRSMain.Controls.Add(Me.lblIRSStockName)
        Me.gcIRSMain.Controls.Add(Me.txtIRSStockDesc)
        Me.gcIRSMain.Controls.Add(Me.txtIRSStockName)
        Me.gcIRSMain.Controls.Add(Me.LabelControl4)
        Me.gcIRSMain.Controls.Add(Me.txtIRSType)
        Me.gcIRSMain.Controls.Add(Me.lblIRSStockCode)
        Me.gcIRSMain.Controls.Add(Me.cmbIRSType)
        Me.gcIRSMain.Controls.Add(Me.lblIRSType)
        Me.gcIRSMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRSMain.Location = New System.Drawing.Point(0, 0)
        Me.gcIRSMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gcIRSMain.Name = "gcIRSMain"
        Me.gcIRSMain.Size = New System.Drawing.Size(925, 543)
        Me.gcIRSMain.TabIndex = 0
        Me.gcIRSMain.Text = "gcIRSMain"
        '
        'pcTxIRSCurrAll
        '
        Me.pcTxIRSCurrAll.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTxIRSCurrAll.Controls.Add(Me.LabelControl9)
        Me.pcTxIRSCurrAll.Controls.Add(Me.txtIRSCur2)
        Me.pcTxIRSCurrAll.Controls.Add(Me.txtIRSCshCP)
        Me.pcTxIRSCurrAll.Controls.Add(Me.txtIRSFixTenor)
        Me.pcTxIRSCurrAll.Controls.Add(Me.lblIRSFixTenor)
        Me.pcTxIRSCurrAll.Location = New System.Drawing.Point(388, 60)
        Me.pcTxIRSCurrAll.Margin = New System.Windows.Forms.Padding(4)
        Me.pcTxIRSCurrAll.Name = "pcTxIRSCurrAll"
        Me.pcTxIRSCurrAll.Size = New System.Drawing.Size(453, 31)
        Me.pcTxIRSCurrAll.TabIndex = 236589
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(77, 11)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl9.TabIndex = 10
        Me.LabelControl9.Text = "*"
        '
        'txtIRSCur2
        '
        Me.txtIRSCur2.Location = New System.Drawing.Point(2, 4)
        Me.txtIRSCur2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSCur2.Name = "txtIRSCur2"
        Me.txtIRSCur2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtIRSCur2.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSCur2.Properties.ReadOnly = True
        Me.txtIRSCur2.Size = New System.Drawing.Size(68, 22)
        Me.txtIRSCur2.TabIndex = 23456
        '
        'txtIRSCshCP
        '
        Me.txtIRSCshCP.Location = New System.Drawing.Point(91, 4)
        Me.txtIRSCshCP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSCshCP.Name = "txtIRSCshCP"
        Me.txtIRSCshCP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtIRSCshCP.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSCshCP.Properties.ReadOnly = True
        Me.txtIRSCshCP.Size = New System.Drawing.Size(152, 22)
        Me.txtIRSCshCP.TabIndex = 24456
        '
        'txtIRSFixTenor
        '
        Me.txtIRSFixTenor.Location = New System.Drawing.Point(261, 4)
        Me.txtIRSFixTenor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSFixTenor.Name = "txtIRSFixTenor"
        Me.txtIRSFixTenor.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtIRSFixTenor.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSFixTenor.Properties.ReadOnly = True
        Me.txtIRSFixTenor.Size = New System.Drawing.Size(117, 22)
        Me.txtIRSFixTenor.TabIndex = 25456
        '
        'lblIRSFixTenor
        '
        Me.lblIRSFixTenor.Location = New System.Drawing.Point(247, 10)
        Me.lblIRSFixTenor.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSFixTenor.Name = "lblIRSFixTenor"
        Me.lblIRSFixTenor.Size = New System.Drawing.Size(8, 16)
        Me.lblIRSFixTenor.TabIndex = 11
        Me.lblIRSFixTenor.Text = "*"
        '
        'pcTxtIRSCurr1
        '
        Me.pcTxtIRSCurr1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTxtIRSCurr1.Controls.Add(Me.txtIRSCur1)
        Me.pcTxtIRSCurr1.Controls.Add(Me.LabelControl5)
        Me.pcTxtIRSCurr1.Location = New System.Drawing.Point(302, 60)
        Me.pcTxtIRSCurr1.Margin = New System.Windows.Forms.Padding(4)
        Me.pcTxtIRSCurr1.Name = "pcTxtIRSCurr1"
        Me.pcTxtIRSCurr1.Size = New System.Drawing.Size(90, 31)
        Me.pcTxtIRSCurr1.TabIndex = 60
        '
        'txtIRSCur1
        '
        Me.txtIRSCur1.Location = New System.Drawing.Point(4, 4)
        Me.txtIRSCur1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtIRSCur1.Name = "txtIRSCur1"
        Me.txtIRSCur1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtIRSCur1.Properties.Appearance.Options.UseBackColor = True
        Me.txtIRSCur1.Properties.ReadOnly = True
        Me.txtIRSCur1.Size = New System.Drawing.Size(68, 22)
        Me.txtIRSCur1.TabIndex = 22456
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(78, 10)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "*"
        '
        'pcIRSAll
        '
        Me.pcIRSAll.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcIRSAll.Controls.Add(Me.cmbIRSCommAssetClass)
        Me.pcIRSAll.Controls.Add(Me.lblIRSCommAssetClass)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSValMethod)
        Me.pcIRSAll.Controls.Add(Me.lblIRSComplianceAssetClass)
        Me.pcIRSAll.Controls.Add(Me.lblIRSValMethod)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSComplianceAssetClass)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSStockCycle)
        Me.pcIRSAll.Controls.Add(Me.lblIRSSettleCurr)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSSettleCurr)
        Me.pcIRSAll.Controls.Add(Me.calcIRSFixTenor)
        Me.pcIRSAll.Controls.Add(Me.lblIRSCPCode)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSIDSource)
        Me.pcIRSAll.Controls.Add(Me.lblIRSAssetClass)
        Me.pcIRSAll.Controls.Add(Me.lblIRSIDSource)
        Me.pcIRSAll.Controls.Add(Me.lblIRSAccType)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSIssuerCode)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSCPCode)
        Me.pcIRSAll.Controls.Add(Me.lblIRSIssuerCode)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSAssetClass)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSDeclare)
        Me.pcIRSAll.Controls.Add(Me.lblIRSStockCycle)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSAccType)
        Me.pcIRSAll.Controls.Add(Me.lblIRSDeclare)
        Me.pcIRSAll.Controls.Add(Me.lblIRSCountryID)
        Me.pcIRSAll.Controls.Add(Me.txtIRSISINCode)
        Me.pcIRSAll.Controls.Add(Me.lblIRSStockCurrency)
        Me.pcIRSAll.Controls.Add(Me.lblIRSISINCode)
        Me.pcIRSAll.Controls.Add(Me.lblIRSExchange)
        Me.pcIRSAll.Controls.Add(Me.lblIRSRebatableRate)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSCountryID)
        Me.pcIRSAll.Controls.Add(Me.calcIRSRebatableRate)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSStockCurrency)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSRebatableFlag)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSExchange)
        Me.pcIRSAll.Controls.Add(Me.lblIRSRebatableFlag)
        Me.pcIRSAll.Controls.Add(Me.lblIRSFixingTenor)
        Me.pcIRSAll.Controls.Add(Me.lblIRSMultiplier)
        Me.pcIRSAll.Controls.Add(Me.calcIRSMultiplier)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSIslamicFlag)
        Me.pcIRSAll.Controls.Add(Me.lblIRSListed)
        Me.pcIRSAll.Controls.Add(Me.lblIRSIslamicFlag)
        Me.pcIRSAll.Controls.Add(Me.cmbIRSListed)
        Me.pcIRSAll.Location = New System.Drawing.Point(56, 213)
        Me.pcIRSAll.Margin = New System.Windows.Forms.Padding(4)
        Me.pcIRSAll.Name = "pcIRSAll"
        Me.pcIRSAll.Size = New System.Drawing.Size(789, 325)
        Me.pcIRSAll.TabIndex = 59
        '
        'cmbIRSCommAssetClass
        '
        Me.cmbIRSCommAssetClass.Location = New System.Drawing.Point(161, 122)
        Me.cmbIRSCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSCommAssetClass.Name = "cmbIRSCommAssetClass"
        Me.cmbIRSCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIRSCommAssetClass.Properties.DropDownRows = 8
        Me.cmbIRSCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbIRSCommAssetClass.Properties.HotTrackItems = False
        Me.cmbIRSCommAssetClass.Properties.NullText = ""
        Me.cmbIRSCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIRSCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSCommAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSCommAssetClass.TabIndex = 10
        ConditionValidationRule98.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule98.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSCommAssetClass, ConditionValidationRule98)
        '
        'lblIRSCommAssetClass
        '
        Me.lblIRSCommAssetClass.Location = New System.Drawing.Point(15, 124)
        Me.lblIRSCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSCommAssetClass.Name = "lblIRSCommAssetClass"
        Me.lblIRSCommAssetClass.Size = New System.Drawing.Size(131, 16)
        Me.lblIRSCommAssetClass.TabIndex = 236591
        Me.lblIRSCommAssetClass.Text = "lblIRSCommAssetClass"
        '
        'cmbIRSValMethod
        '
        Me.cmbIRSValMethod.Location = New System.Drawing.Point(570, 268)
        Me.cmbIRSValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSValMethod.Name = "cmbIRSValMethod"
        Me.cmbIRSValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Reload)})
        Me.cmbIRSValMethod.Properties.DropDownRows = 8
        Me.cmbIRSValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbIRSValMethod.Properties.HotTrackItems = False
        Me.cmbIRSValMethod.Properties.NullText = ""
        Me.cmbIRSValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIRSValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSValMethod.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSValMethod.TabIndex = 26
        ConditionValidationRule99.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule99.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSValMethod, ConditionValidationRule99)
        '
        'lblIRSComplianceAssetClass
        '
        Me.lblIRSComplianceAssetClass.Location = New System.Drawing.Point(15, 95)
        Me.lblIRSComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSComplianceAssetClass.Name = "lblIRSComplianceAssetClass"
        Me.lblIRSComplianceAssetClass.Size = New System.Drawing.Size(160, 16)
        Me.lblIRSComplianceAssetClass.TabIndex = 56
        Me.lblIRSComplianceAssetClass.Text = "lblIRSComplianceAssetClass"
        '
        'lblIRSValMethod
        '
        Me.lblIRSValMethod.Location = New System.Drawing.Point(424, 271)
        Me.lblIRSValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblIRSValMethod.Name = "lblIRSValMethod"
        Me.lblIRSValMethod.Size = New System.Drawing.Size(93, 16)
        Me.lblIRSValMethod.TabIndex = 236590
        Me.lblIRSValMethod.Text = "lblIRSValMethod"
        '
        'cmbIRSComplianceAssetClass
        '
        Me.cmbIRSComplianceAssetClass.Location = New System.Drawing.Point(161, 92)
        Me.cmbIRSComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSComplianceAssetClass.Name = "cmbIRSComplianceAssetClass"
        Me.cmbIRSComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Reload)})
        Me.cmbIRSComplianceAssetClass.Properties.DropDownRows = 8
        Me.cmbIRSComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbIRSComplianceAssetClass.Properties.HotTrackItems = False
        Me.cmbIRSComplianceAssetClass.Properties.NullText = ""
        Me.cmbIRSComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIRSComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSComplianceAssetClass.TabIndex = 9
        ConditionValidationRule100.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule100.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSComplianceAssetClass, ConditionValidationRule100)
        '
        'cmbIRSStockCycle
        '
        Me.cmbIRSStockCycle.Location = New System.Drawing.Point(161, 295)
        Me.cmbIRSStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSStockCycle.Name = "cmbIRSStockCycle"
        Me.cmbIRSStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIRSStockCycle.Properties.DropDownRows = 8
        Me.cmbIRSStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbIRSStockCycle.Properties.HotTrackItems = False
        Me.cmbIRSStockCycle.Properties.NullText = ""
        Me.cmbIRSStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIRSStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSStockCycle.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSStockCycle.TabIndex = 16
        ConditionValidationRule101.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule101.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSStockCycle, ConditionValidationRule101)
        '
        'lblIRSSettleCurr
        '
        Me.lblIRSSettleCurr.Location = New System.Drawing.Point(15, 9)
        Me.lblIRSSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSSettleCurr.Name = "lblIRSSettleCurr"
        Me.lblIRSSettleCurr.Size = New System.Drawing.Size(91, 16)
        Me.lblIRSSettleCurr.TabIndex = 19
        Me.lblIRSSettleCurr.Text = "lblIRSSettleCurr"
        '
        'cmbIRSSettleCurr
        '
        Me.cmbIRSSettleCurr.Location = New System.Drawing.Point(161, 5)
        Me.cmbIRSSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSSettleCurr.Name = "cmbIRSSettleCurr"
        Me.cmbIRSSettleCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSSettleCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSSettleCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Reload)})
        Me.cmbIRSSettleCurr.Properties.DropDownRows = 8
        Me.cmbIRSSettleCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbIRSSettleCurr.Properties.HotTrackItems = False
        Me.cmbIRSSettleCurr.Properties.NullText = ""
        Me.cmbIRSSettleCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIRSSettleCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSSettleCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSSettleCurr.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSSettleCurr.TabIndex = 6
        ConditionValidationRule102.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule102.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSSettleCurr, ConditionValidationRule102)
        '
        'calcIRSFixTenor
        '
        Me.calcIRSFixTenor.Location = New System.Drawing.Point(161, 267)
        Me.calcIRSFixTenor.Margin = New System.Windows.Forms.Padding(4)
        Me.calcIRSFixTenor.Name = "calcIRSFixTenor"
        Me.calcIRSFixTenor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIRSFixTenor.Properties.Appearance.Options.UseBackColor = True
        Me.calcIRSFixTenor.Properties.DisplayFormat.FormatString = "#0"
        Me.calcIRSFixTenor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIRSFixTenor.Properties.EditFormat.FormatString = "#0"
        Me.calcIRSFixTenor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIRSFixTenor.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calcIRSFixTenor.Properties.MaskSettings.Set("mask", "d0")
        Me.calcIRSFixTenor.Size = New System.Drawing.Size(117, 22)
        Me.calcIRSFixTenor.TabIndex = 15
        ConditionValidationRule103.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule103.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.calcIRSFixTenor, ConditionValidationRule103)
        '
        'lblIRSCPCode
        '
        Me.lblIRSCPCode.Location = New System.Drawing.Point(15, 37)
        Me.lblIRSCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSCPCode.Name = "lblIRSCPCode"
        Me.lblIRSCPCode.Size = New System.Drawing.Size(77, 16)
        Me.lblIRSCPCode.TabIndex = 22
        Me.lblIRSCPCode.Text = "lblIRSCPCode"
        '
        'cmbIRSIDSource
        '
        Me.cmbIRSIDSource.Location = New System.Drawing.Point(569, 238)
        Me.cmbIRSIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbIRSIDSource.Name = "cmbIRSIDSource"
        Me.cmbIRSIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIRSIDSource.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbIRSIDSource.Properties.DropDownRows = 8
        Me.cmbIRSIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbIRSIDSource.Properties.HotTrackItems = False
        Me.cmbIRSIDSource.Properties.NullText = ""
        Me.cmbIRSIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbIRSIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbIRSIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbIRSIDSource.Size = New System.Drawing.Size(175, 22)
        Me.cmbIRSIDSource.TabIndex = 25
        ConditionValidationRule104.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule104.ErrorText = "This value is not valid"
        Me.dvpIRS.SetValidationRule(Me.cmbIRSIDSource, ConditionValidationRule104)
        '
        'lblIRSAssetClass
        '
        Me.lblIRSAssetClass.Location = New System.Drawing.Point(15, 65)
        Me.lblIRSAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSAssetClass.Name = "lblIRSAssetClass"
        Me.lblIRSAssetClass.Size = New System.Drawing.Size(94, 16)
        Me.lblIRSAssetClass.TabIndex = 23
        Me.lblIRSAssetClass.Text = "lblIRSAssetClass"
        '
        'lblIRSIDSource
        '
        Me.lblIRSIDSource.Location = New System.Drawing.Point(424, 241)
    End Sub

End Class
