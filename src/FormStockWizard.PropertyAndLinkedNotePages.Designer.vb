Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.TxtProLocationRating.Properties.Appearance.Options.UseBackColor = True
        Me.TxtProLocationRating.Size = New System.Drawing.Size(175, 22)
        Me.TxtProLocationRating.TabIndex = 106
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.TxtProLocationRating, ConditionValidationRule1)
        '
        'lblProLocationCode
        '
        Me.lblProLocationCode.Location = New System.Drawing.Point(46, 345)
        Me.lblProLocationCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProLocationCode.Name = "lblProLocationCode"
        Me.lblProLocationCode.Size = New System.Drawing.Size(108, 16)
        Me.lblProLocationCode.TabIndex = 108
        Me.lblProLocationCode.Text = "lblProLocationCode"
        '
        'TxtProLocationCode
        '
        Me.TxtProLocationCode.Location = New System.Drawing.Point(200, 341)
        Me.TxtProLocationCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProLocationCode.Name = "TxtProLocationCode"
        Me.TxtProLocationCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtProLocationCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtProLocationCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtProLocationCode.TabIndex = 105
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.TxtProLocationCode, ConditionValidationRule2)
        '
        'lblProAddress
        '
        Me.lblProAddress.Location = New System.Drawing.Point(46, 239)
        Me.lblProAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProAddress.Name = "lblProAddress"
        Me.lblProAddress.Size = New System.Drawing.Size(78, 16)
        Me.lblProAddress.TabIndex = 107
        Me.lblProAddress.Text = "lblProAddress"
        '
        'TxtProAddress
        '
        Me.TxtProAddress.Location = New System.Drawing.Point(200, 235)
        Me.TxtProAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProAddress.Name = "TxtProAddress"
        Me.TxtProAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtProAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtProAddress.Size = New System.Drawing.Size(379, 98)
        Me.TxtProAddress.TabIndex = 104
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.TxtProAddress, ConditionValidationRule3)
        '
        'lblProType
        '
        Me.lblProType.Location = New System.Drawing.Point(46, 207)
        Me.lblProType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProType.Name = "lblProType"
        Me.lblProType.Size = New System.Drawing.Size(60, 16)
        Me.lblProType.TabIndex = 24
        Me.lblProType.Text = "lblProType"
        '
        'CmbProType
        '
        Me.CmbProType.Location = New System.Drawing.Point(200, 203)
        Me.CmbProType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProType.Name = "CmbProType"
        Me.CmbProType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProType.Properties.DropDownRows = 8
        Me.CmbProType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProType.Properties.HotTrackItems = False
        Me.CmbProType.Properties.NullText = ""
        Me.CmbProType.Properties.PopupWidth = 408
        Me.CmbProType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbProType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProType.Size = New System.Drawing.Size(175, 22)
        Me.CmbProType.TabIndex = 23
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.CmbProType, ConditionValidationRule4)
        '
        'lblProCurrency
        '
        Me.lblProCurrency.Location = New System.Drawing.Point(46, 175)
        Me.lblProCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProCurrency.Name = "lblProCurrency"
        Me.lblProCurrency.Size = New System.Drawing.Size(83, 16)
        Me.lblProCurrency.TabIndex = 22
        Me.lblProCurrency.Text = "lblProCurrency"
        '
        'CmbProCurrency
        '
        Me.CmbProCurrency.Location = New System.Drawing.Point(200, 171)
        Me.CmbProCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProCurrency.Name = "CmbProCurrency"
        Me.CmbProCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProCurrency.Properties.DropDownRows = 8
        Me.CmbProCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProCurrency.Properties.HotTrackItems = False
        Me.CmbProCurrency.Properties.NullText = ""
        Me.CmbProCurrency.Properties.PopupWidth = 408
        Me.CmbProCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbProCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProCurrency.Size = New System.Drawing.Size(175, 22)
        Me.CmbProCurrency.TabIndex = 21
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.CmbProCurrency, ConditionValidationRule5)
        '
        'CmbProCountry
        '
        Me.CmbProCountry.Location = New System.Drawing.Point(200, 139)
        Me.CmbProCountry.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbProCountry.Name = "CmbProCountry"
        Me.CmbProCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbProCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProCountry.Properties.DropDownRows = 8
        Me.CmbProCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProCountry.Properties.HotTrackItems = False
        Me.CmbProCountry.Properties.NullText = ""
        Me.CmbProCountry.Properties.PopupWidth = 408
        Me.CmbProCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbProCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbProCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProCountry.Size = New System.Drawing.Size(175, 22)
        Me.CmbProCountry.TabIndex = 19
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.CmbProCountry, ConditionValidationRule6)
        '
        'lblProCountry
        '
        Me.lblProCountry.Location = New System.Drawing.Point(46, 143)
        Me.lblProCountry.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProCountry.Name = "lblProCountry"
        Me.lblProCountry.Size = New System.Drawing.Size(76, 16)
        Me.lblProCountry.TabIndex = 20
        Me.lblProCountry.Text = "lblProCountry"
        '
        'lblProDesc
        '
        Me.lblProDesc.Location = New System.Drawing.Point(46, 111)
        Me.lblProDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProDesc.Name = "lblProDesc"
        Me.lblProDesc.Size = New System.Drawing.Size(59, 16)
        Me.lblProDesc.TabIndex = 5
        Me.lblProDesc.Text = "lblProDesc"
        '
        'TxtProDesc
        '
        Me.TxtProDesc.Location = New System.Drawing.Point(200, 107)
        Me.TxtProDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProDesc.Name = "TxtProDesc"
        Me.TxtProDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtProDesc.Properties.Appearance.Options.UseBackColor = True
        Me.TxtProDesc.Size = New System.Drawing.Size(408, 22)
        Me.TxtProDesc.TabIndex = 4
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.TxtProDesc, ConditionValidationRule7)
        '
        'lblProPropertyName
        '
        Me.lblProPropertyName.Location = New System.Drawing.Point(46, 79)
        Me.lblProPropertyName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProPropertyName.Name = "lblProPropertyName"
        Me.lblProPropertyName.Size = New System.Drawing.Size(113, 16)
        Me.lblProPropertyName.TabIndex = 3
        Me.lblProPropertyName.Text = "lblProPropertyName"
        '
        'TxtPropertyName
        '
        Me.TxtPropertyName.Location = New System.Drawing.Point(200, 75)
        Me.TxtPropertyName.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPropertyName.Name = "TxtPropertyName"
        Me.TxtPropertyName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPropertyName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPropertyName.Properties.MaxLength = 50
        Me.TxtPropertyName.Size = New System.Drawing.Size(408, 22)
        Me.TxtPropertyName.TabIndex = 2
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.TxtPropertyName, ConditionValidationRule8)
        '
        'TxtProStockCode
        '
        Me.TxtProStockCode.Location = New System.Drawing.Point(200, 43)
        Me.TxtProStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProStockCode.Name = "TxtProStockCode"
        Me.TxtProStockCode.Properties.ReadOnly = True
        Me.TxtProStockCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtProStockCode.TabIndex = 1
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpProperty.SetValidationRule(Me.TxtProStockCode, ConditionValidationRule9)
        '
        'lblProStockCode
        '
        Me.lblProStockCode.Location = New System.Drawing.Point(46, 47)
        Me.lblProStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblProStockCode.Name = "lblProStockCode"
        Me.lblProStockCode.Size = New System.Drawing.Size(92, 16)
        Me.lblProStockCode.TabIndex = 0
        Me.lblProStockCode.Text = "lblProStockCode"
        '
        'LinkedNoteMain
        '
        Me.LinkedNoteMain.Controls.Add(Me.gcLNMain)
        Me.LinkedNoteMain.DescriptionText = ""
        Me.LinkedNoteMain.Margin = New System.Windows.Forms.Padding(4)
        Me.LinkedNoteMain.Name = "LinkedNoteMain"
        Me.LinkedNoteMain.Size = New System.Drawing.Size(925, 543)
        Me.LinkedNoteMain.Text = "LNMainText"
        '
        'gcLNMain
        '
        Me.gcLNMain.Controls.Add(Me.pcTxLNCurrAll)
        Me.gcLNMain.Controls.Add(Me.pcTxLNCurr1)
        Me.gcLNMain.Controls.Add(Me.pcLNCurrAll)
        Me.gcLNMain.Controls.Add(Me.pcLNCurrPair)
        Me.gcLNMain.Controls.Add(Me.lblLNStockDesc)
        Me.gcLNMain.Controls.Add(Me.lblLNStockName)
        Me.gcLNMain.Controls.Add(Me.txtLNStockDesc)
        Me.gcLNMain.Controls.Add(Me.txtLNStockName)
        Me.gcLNMain.Controls.Add(Me.LabelControl36)
        Me.gcLNMain.Controls.Add(Me.txtLNType)
        Me.gcLNMain.Controls.Add(Me.lblLNStockCode)
        Me.gcLNMain.Controls.Add(Me.cmbLNType)
        Me.gcLNMain.Controls.Add(Me.lblLNType)
        Me.gcLNMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLNMain.Location = New System.Drawing.Point(0, 0)
        Me.gcLNMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gcLNMain.Name = "gcLNMain"
        Me.gcLNMain.Size = New System.Drawing.Size(925, 543)
        Me.gcLNMain.TabIndex = 1
        Me.gcLNMain.Text = "gcLNMain"
        '
        'pcTxLNCurrAll
        '
        Me.pcTxLNCurrAll.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTxLNCurrAll.Controls.Add(Me.LabelControl11)
        Me.pcTxLNCurrAll.Controls.Add(Me.txtLNCur2)
        Me.pcTxLNCurrAll.Controls.Add(Me.txtLNCshCP)
        Me.pcTxLNCurrAll.Location = New System.Drawing.Point(388, 60)
        Me.pcTxLNCurrAll.Margin = New System.Windows.Forms.Padding(4)
        Me.pcTxLNCurrAll.Name = "pcTxLNCurrAll"
        Me.pcTxLNCurrAll.Size = New System.Drawing.Size(453, 31)
        Me.pcTxLNCurrAll.TabIndex = 236589
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(77, 11)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "*"
        '
        'txtLNCur2
        '
        Me.txtLNCur2.Location = New System.Drawing.Point(2, 4)
        Me.txtLNCur2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNCur2.Name = "txtLNCur2"
        Me.txtLNCur2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtLNCur2.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNCur2.Properties.ReadOnly = True
        Me.txtLNCur2.Size = New System.Drawing.Size(68, 22)
        Me.txtLNCur2.TabIndex = 23456
        '
        'txtLNCshCP
        '
        Me.txtLNCshCP.EditValue = ""
        Me.txtLNCshCP.Location = New System.Drawing.Point(91, 4)
        Me.txtLNCshCP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNCshCP.Name = "txtLNCshCP"
        Me.txtLNCshCP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtLNCshCP.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNCshCP.Properties.ReadOnly = True
        Me.txtLNCshCP.Size = New System.Drawing.Size(152, 22)
        Me.txtLNCshCP.TabIndex = 24456
        '
        'pcTxLNCurr1
        '
        Me.pcTxLNCurr1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTxLNCurr1.Controls.Add(Me.txtLNCur1)
        Me.pcTxLNCurr1.Controls.Add(Me.LabelControl13)
        Me.pcTxLNCurr1.Location = New System.Drawing.Point(302, 60)
        Me.pcTxLNCurr1.Margin = New System.Windows.Forms.Padding(4)
        Me.pcTxLNCurr1.Name = "pcTxLNCurr1"
        Me.pcTxLNCurr1.Size = New System.Drawing.Size(90, 31)
        Me.pcTxLNCurr1.TabIndex = 60
        '
        'txtLNCur1
        '
        Me.txtLNCur1.Location = New System.Drawing.Point(4, 4)
        Me.txtLNCur1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLNCur1.Name = "txtLNCur1"
        Me.txtLNCur1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtLNCur1.Properties.Appearance.Options.UseBackColor = True
        Me.txtLNCur1.Properties.ReadOnly = True
        Me.txtLNCur1.Size = New System.Drawing.Size(68, 22)
        Me.txtLNCur1.TabIndex = 22456
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(78, 10)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl13.TabIndex = 9
        Me.LabelControl13.Text = "*"
        '
        'pcLNCurrAll
        '
        Me.pcLNCurrAll.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNCommAssetClass)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNCommAssetClass)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNValMethod)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNComplianceAssetClass)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNValMethod)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNComplianceAssetClass)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNStockCycle)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNSettleCurr)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNSettleCurr)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNCPCode)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNIDSource)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNAssetClass)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNIDSource)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNAccType)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNIssuerCode)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNCPCode)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNIssuerCode)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNAssetClass)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNDeclare)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNAccType)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNDeclare)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNCountryID)
        Me.pcLNCurrAll.Controls.Add(Me.txtLNISINCode)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNStockCurrency)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNISINCode)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNExchange)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNRebatableRate)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNCountryID)
        Me.pcLNCurrAll.Controls.Add(Me.calcLNRebatableRate)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNStockCurrency)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNRebatableFlag)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNExchange)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNRebatableFlag)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNStockCycle)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNIslamicFlag)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNListed)
        Me.pcLNCurrAll.Controls.Add(Me.lblLNIslamicFlag)
        Me.pcLNCurrAll.Controls.Add(Me.cmbLNListed)
        Me.pcLNCurrAll.Location = New System.Drawing.Point(56, 215)
        Me.pcLNCurrAll.Margin = New System.Windows.Forms.Padding(4)
        Me.pcLNCurrAll.Name = "pcLNCurrAll"
        Me.pcLNCurrAll.Size = New System.Drawing.Size(789, 310)
        Me.pcLNCurrAll.TabIndex = 59
        '
        'cmbLNCommAssetClass
        '
        Me.cmbLNCommAssetClass.Location = New System.Drawing.Point(161, 129)
        Me.cmbLNCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNCommAssetClass.Name = "cmbLNCommAssetClass"
        Me.cmbLNCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLNCommAssetClass.Properties.DropDownRows = 8
        Me.cmbLNCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNCommAssetClass.Properties.HotTrackItems = False
        Me.cmbLNCommAssetClass.Properties.NullText = ""
        Me.cmbLNCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNCommAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNCommAssetClass.TabIndex = 10
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNCommAssetClass, ConditionValidationRule10)
        '
        'lblLNCommAssetClass
        '
        Me.lblLNCommAssetClass.Location = New System.Drawing.Point(15, 132)
        Me.lblLNCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNCommAssetClass.Name = "lblLNCommAssetClass"
        Me.lblLNCommAssetClass.Size = New System.Drawing.Size(125, 16)
        Me.lblLNCommAssetClass.TabIndex = 236591
        Me.lblLNCommAssetClass.Text = "lblLNCommAssetClass"
        '
        'cmbLNValMethod
        '
        Me.cmbLNValMethod.Location = New System.Drawing.Point(570, 255)
        Me.cmbLNValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNValMethod.Name = "cmbLNValMethod"
        Me.cmbLNValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbLNValMethod.Properties.DropDownRows = 8
        Me.cmbLNValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNValMethod.Properties.HotTrackItems = False
        Me.cmbLNValMethod.Properties.NullText = ""
        Me.cmbLNValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNValMethod.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNValMethod.TabIndex = 24
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNValMethod, ConditionValidationRule11)
        '
        'lblLNComplianceAssetClass
        '
        Me.lblLNComplianceAssetClass.Location = New System.Drawing.Point(15, 103)
        Me.lblLNComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNComplianceAssetClass.Name = "lblLNComplianceAssetClass"
        Me.lblLNComplianceAssetClass.Size = New System.Drawing.Size(154, 16)
        Me.lblLNComplianceAssetClass.TabIndex = 56
        Me.lblLNComplianceAssetClass.Text = "lblLNComplianceAssetClass"
        '
        'lblLNValMethod
        '
        Me.lblLNValMethod.Location = New System.Drawing.Point(424, 258)
        Me.lblLNValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblLNValMethod.Name = "lblLNValMethod"
        Me.lblLNValMethod.Size = New System.Drawing.Size(87, 16)
        Me.lblLNValMethod.TabIndex = 236590
        Me.lblLNValMethod.Text = "lblLNValMethod"
        '
        'cmbLNComplianceAssetClass
        '
        Me.cmbLNComplianceAssetClass.Location = New System.Drawing.Point(161, 100)
        Me.cmbLNComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNComplianceAssetClass.Name = "cmbLNComplianceAssetClass"
        Me.cmbLNComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbLNComplianceAssetClass.Properties.DropDownRows = 8
        Me.cmbLNComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNComplianceAssetClass.Properties.HotTrackItems = False
        Me.cmbLNComplianceAssetClass.Properties.NullText = ""
        Me.cmbLNComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNComplianceAssetClass.TabIndex = 9
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNComplianceAssetClass, ConditionValidationRule12)
        '
        'cmbLNStockCycle
        '
        Me.cmbLNStockCycle.Location = New System.Drawing.Point(161, 282)
        Me.cmbLNStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNStockCycle.Name = "cmbLNStockCycle"
        Me.cmbLNStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLNStockCycle.Properties.DropDownRows = 8
        Me.cmbLNStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNStockCycle.Properties.HotTrackItems = False
        Me.cmbLNStockCycle.Properties.NullText = ""
        Me.cmbLNStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNStockCycle.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNStockCycle.TabIndex = 15
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNStockCycle, ConditionValidationRule13)
        '
        'lblLNSettleCurr
        '
        Me.lblLNSettleCurr.Location = New System.Drawing.Point(15, 9)
        Me.lblLNSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNSettleCurr.Name = "lblLNSettleCurr"
        Me.lblLNSettleCurr.Size = New System.Drawing.Size(85, 16)
        Me.lblLNSettleCurr.TabIndex = 19
        Me.lblLNSettleCurr.Text = "lblLNSettleCurr"
        '
        'cmbLNSettleCurr
        '
        Me.cmbLNSettleCurr.Location = New System.Drawing.Point(161, 5)
        Me.cmbLNSettleCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNSettleCurr.Name = "cmbLNSettleCurr"
        Me.cmbLNSettleCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNSettleCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNSettleCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbLNSettleCurr.Properties.DropDownRows = 8
        Me.cmbLNSettleCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNSettleCurr.Properties.HotTrackItems = False
        Me.cmbLNSettleCurr.Properties.NullText = ""
        Me.cmbLNSettleCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNSettleCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNSettleCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNSettleCurr.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNSettleCurr.TabIndex = 6
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNSettleCurr, ConditionValidationRule14)
        '
        'lblLNCPCode
        '
        Me.lblLNCPCode.Location = New System.Drawing.Point(15, 39)
        Me.lblLNCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNCPCode.Name = "lblLNCPCode"
        Me.lblLNCPCode.Size = New System.Drawing.Size(71, 16)
        Me.lblLNCPCode.TabIndex = 22
        Me.lblLNCPCode.Text = "lblLNCPCode"
        '
        'cmbLNIDSource
        '
        Me.cmbLNIDSource.Location = New System.Drawing.Point(570, 220)
        Me.cmbLNIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNIDSource.Name = "cmbLNIDSource"
        Me.cmbLNIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNIDSource.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLNIDSource.Properties.DropDownRows = 8
        Me.cmbLNIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNIDSource.Properties.HotTrackItems = False
        Me.cmbLNIDSource.Properties.NullText = ""
        Me.cmbLNIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNIDSource.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNIDSource.TabIndex = 23
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNIDSource, ConditionValidationRule15)
        '
        'lblLNAssetClass
        '
        Me.lblLNAssetClass.Location = New System.Drawing.Point(15, 71)
        Me.lblLNAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNAssetClass.Name = "lblLNAssetClass"
        Me.lblLNAssetClass.Size = New System.Drawing.Size(88, 16)
        Me.lblLNAssetClass.TabIndex = 23
        Me.lblLNAssetClass.Text = "lblLNAssetClass"
        '
        'lblLNIDSource
        '
        Me.lblLNIDSource.Location = New System.Drawing.Point(425, 224)
        Me.lblLNIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNIDSource.Name = "lblLNIDSource"
        Me.lblLNIDSource.Size = New System.Drawing.Size(79, 16)
        Me.lblLNIDSource.TabIndex = 54
        Me.lblLNIDSource.Text = "lblLNIDSource"
        '
        'lblLNAccType
        '
        Me.lblLNAccType.Location = New System.Drawing.Point(15, 161)
        Me.lblLNAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLNAccType.Name = "lblLNAccType"
        Me.lblLNAccType.Size = New System.Drawing.Size(75, 16)
        Me.lblLNAccType.TabIndex = 24
        Me.lblLNAccType.Text = "lblLNAccType"
        '
        'cmbLNIssuerCode
        '
        Me.cmbLNIssuerCode.Location = New System.Drawing.Point(570, 190)
        Me.cmbLNIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNIssuerCode.Name = "cmbLNIssuerCode"
        Me.cmbLNIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbLNIssuerCode.Properties.DropDownRows = 8
        Me.cmbLNIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNIssuerCode.Properties.HotTrackItems = False
        Me.cmbLNIssuerCode.Properties.NullText = ""
        Me.cmbLNIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLNIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLNIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLNIssuerCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbLNIssuerCode.TabIndex = 22
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpLinkedNote.SetValidationRule(Me.cmbLNIssuerCode, ConditionValidationRule16)
        '
        'cmbLNCPCode
        '
        Me.cmbLNCPCode.Location = New System.Drawing.Point(161, 36)
        Me.cmbLNCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbLNCPCode.Name = "cmbLNCPCode"
        Me.cmbLNCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLNCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLNCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbLNCPCode.Properties.DropDownRows = 8
        Me.cmbLNCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLNCPCode.Properties.HotTrackItems = False
        Me.cmbLNCPCode.Properties.NullText = ""
    End Sub

End Class
