Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim ConditionValidationRule31 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule32 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule33 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule34 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule35 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule36 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule37 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule38 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule39 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule40 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule41 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule44 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        'dtpDerRSLCD
        '
        Me.dtpDerRSLCD.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDerRSLCD.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.dtpDerRSLCD.Properties.NullDate = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpDerRSLCD.Properties.NullText = "01-Jan-3000"
        Me.dtpDerRSLCD.Size = New System.Drawing.Size(175, 22)
        Me.dtpDerRSLCD.TabIndex = 21
        '
        'lblIRSLCDDate
        '
        Me.lblIRSLCDDate.Location = New System.Drawing.Point(15, 107)
        Me.lblIRSLCDDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSLCDDate.Name = "lblIRSLCDDate"
        Me.lblIRSLCDDate.Size = New System.Drawing.Size(81, 16)
        Me.lblIRSLCDDate.TabIndex = 5
        Me.lblIRSLCDDate.Text = "lblIRSLCDDate"
        '
        'dtpDerRSNCD
        '
        Me.dtpDerRSNCD.EditValue = New Date(2010, 8, 30, 18, 26, 51, 0)
        Me.dtpDerRSNCD.Location = New System.Drawing.Point(181, 135)
        Me.dtpDerRSNCD.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerRSNCD.Name = "dtpDerRSNCD"
        Me.dtpDerRSNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDerRSNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerRSNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerRSNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDerRSNCD.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDerRSNCD.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.dtpDerRSNCD.Properties.NullDate = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpDerRSNCD.Properties.NullText = "01-Jan-3000"
        Me.dtpDerRSNCD.Size = New System.Drawing.Size(175, 22)
        Me.dtpDerRSNCD.TabIndex = 22
        '
        'lblIRSNCDDate
        '
        Me.lblIRSNCDDate.Location = New System.Drawing.Point(15, 139)
        Me.lblIRSNCDDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSNCDDate.Name = "lblIRSNCDDate"
        Me.lblIRSNCDDate.Size = New System.Drawing.Size(83, 16)
        Me.lblIRSNCDDate.TabIndex = 7
        Me.lblIRSNCDDate.Text = "lblIRSNCDDate"
        '
        'TPDLN
        '
        Me.TPDLN.Controls.Add(Me.GrpDL)
        Me.TPDLN.Margin = New System.Windows.Forms.Padding(4)
        Me.TPDLN.Name = "TPDLN"
        Me.TPDLN.PageVisible = False
        Me.TPDLN.Size = New System.Drawing.Size(672, 304)
        Me.TPDLN.Text = "TPDLN"
        '
        'GrpDL
        '
        Me.GrpDL.Controls.Add(Me.txtDerLinkedAsset)
        Me.GrpDL.Controls.Add(Me.lblLnkLinkedAsset)
        Me.GrpDL.Controls.Add(Me.calDerLNInterestRate)
        Me.GrpDL.Controls.Add(Me.lblLnkInterestRate)
        Me.GrpDL.Controls.Add(Me.dtDerLNLCD)
        Me.GrpDL.Controls.Add(Me.lblLnkLCDDate)
        Me.GrpDL.Controls.Add(Me.dtDerLNNCD)
        Me.GrpDL.Controls.Add(Me.lblLnkNCDDate)
        Me.GrpDL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDL.Location = New System.Drawing.Point(0, 0)
        Me.GrpDL.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpDL.Name = "GrpDL"
        Me.GrpDL.Size = New System.Drawing.Size(672, 304)
        Me.GrpDL.TabIndex = 0
        Me.GrpDL.Text = "GrpDL"
        '
        'txtDerLinkedAsset
        '
        Me.txtDerLinkedAsset.Location = New System.Drawing.Point(177, 60)
        Me.txtDerLinkedAsset.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerLinkedAsset.Name = "txtDerLinkedAsset"
        Me.txtDerLinkedAsset.Size = New System.Drawing.Size(175, 22)
        Me.txtDerLinkedAsset.TabIndex = 27
        '
        'lblLnkLinkedAsset
        '
        Me.lblLnkLinkedAsset.Location = New System.Drawing.Point(12, 64)
        Me.lblLnkLinkedAsset.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLnkLinkedAsset.Name = "lblLnkLinkedAsset"
        Me.lblLnkLinkedAsset.Size = New System.Drawing.Size(99, 16)
        Me.lblLnkLinkedAsset.TabIndex = 6
        Me.lblLnkLinkedAsset.Text = "lblLnkLinkedAsset"
        '
        'calDerLNInterestRate
        '
        Me.calDerLNInterestRate.Location = New System.Drawing.Point(177, 28)
        Me.calDerLNInterestRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calDerLNInterestRate.Name = "calDerLNInterestRate"
        Me.calDerLNInterestRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calDerLNInterestRate.Properties.Appearance.Options.UseBackColor = True
        Me.calDerLNInterestRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calDerLNInterestRate.Properties.NullText = "0"
        Me.calDerLNInterestRate.Size = New System.Drawing.Size(175, 22)
        Me.calDerLNInterestRate.TabIndex = 26
        ConditionValidationRule31.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule31.ErrorText = "This value is not valid"
        ConditionValidationRule31.Value1 = 0
        Me.dvpDerLN.SetValidationRule(Me.calDerLNInterestRate, ConditionValidationRule31)
        '
        'lblLnkInterestRate
        '
        Me.lblLnkInterestRate.Location = New System.Drawing.Point(12, 32)
        Me.lblLnkInterestRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLnkInterestRate.Name = "lblLnkInterestRate"
        Me.lblLnkInterestRate.Size = New System.Drawing.Size(102, 16)
        Me.lblLnkInterestRate.TabIndex = 4
        Me.lblLnkInterestRate.Text = "lblLnkInterestRate"
        '
        'dtDerLNLCD
        '
        Me.dtDerLNLCD.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtDerLNLCD.Location = New System.Drawing.Point(177, 92)
        Me.dtDerLNLCD.Margin = New System.Windows.Forms.Padding(4)
        Me.dtDerLNLCD.Name = "dtDerLNLCD"
        Me.dtDerLNLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDerLNLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtDerLNLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtDerLNLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDerLNLCD.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtDerLNLCD.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.dtDerLNLCD.Properties.NullDate = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtDerLNLCD.Properties.NullText = "01-Jan-3000"
        Me.dtDerLNLCD.Size = New System.Drawing.Size(175, 22)
        Me.dtDerLNLCD.TabIndex = 28
        ConditionValidationRule32.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule32.ErrorText = "This value is not valid"
        Me.dvpDerLN.SetValidationRule(Me.dtDerLNLCD, ConditionValidationRule32)
        '
        'lblLnkLCDDate
        '
        Me.lblLnkLCDDate.Location = New System.Drawing.Point(12, 96)
        Me.lblLnkLCDDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLnkLCDDate.Name = "lblLnkLCDDate"
        Me.lblLnkLCDDate.Size = New System.Drawing.Size(80, 16)
        Me.lblLnkLCDDate.TabIndex = 5
        Me.lblLnkLCDDate.Text = "lblLnkLCDDate"
        '
        'dtDerLNNCD
        '
        Me.dtDerLNNCD.EditValue = New Date(2010, 8, 30, 18, 26, 51, 0)
        Me.dtDerLNNCD.Location = New System.Drawing.Point(177, 129)
        Me.dtDerLNNCD.Margin = New System.Windows.Forms.Padding(4)
        Me.dtDerLNNCD.Name = "dtDerLNNCD"
        Me.dtDerLNNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDerLNNCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtDerLNNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtDerLNNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDerLNNCD.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtDerLNNCD.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.dtDerLNNCD.Properties.NullDate = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtDerLNNCD.Size = New System.Drawing.Size(175, 22)
        Me.dtDerLNNCD.TabIndex = 29
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule33.ErrorText = "This value is not valid"
        Me.dvpDerLN.SetValidationRule(Me.dtDerLNNCD, ConditionValidationRule33)
        '
        'lblLnkNCDDate
        '
        Me.lblLnkNCDDate.Location = New System.Drawing.Point(12, 133)
        Me.lblLnkNCDDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblLnkNCDDate.Name = "lblLnkNCDDate"
        Me.lblLnkNCDDate.Size = New System.Drawing.Size(82, 16)
        Me.lblLnkNCDDate.TabIndex = 7
        Me.lblLnkNCDDate.Text = "lblLnkNCDDate"
        '
        'TPDCI
        '
        Me.TPDCI.Controls.Add(Me.GrpDCI)
        Me.TPDCI.Margin = New System.Windows.Forms.Padding(4)
        Me.TPDCI.Name = "TPDCI"
        Me.TPDCI.PageVisible = False
        Me.TPDCI.Size = New System.Drawing.Size(672, 304)
        Me.TPDCI.Text = "TPDCI"
        '
        'GrpDCI
        '
        Me.GrpDCI.Controls.Add(Me.cmbDerDCICurrPair)
        Me.GrpDCI.Controls.Add(Me.lblDerDCICurrPair)
        Me.GrpDCI.Controls.Add(Me.cmbDerDCIBasis)
        Me.GrpDCI.Controls.Add(Me.lblDerDCIBasis)
        Me.GrpDCI.Controls.Add(Me.lblDerDCICshCP)
        Me.GrpDCI.Controls.Add(Me.cmbDerDCICshCp)
        Me.GrpDCI.Controls.Add(Me.cmbDerDCIAltCurr)
        Me.GrpDCI.Controls.Add(Me.lblDerDCIAltCurr)
        Me.GrpDCI.Controls.Add(Me.cmbDerDCIBaseCurr)
        Me.GrpDCI.Controls.Add(Me.lblDerDCIBaseCurr)
        Me.GrpDCI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDCI.Location = New System.Drawing.Point(0, 0)
        Me.GrpDCI.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpDCI.Name = "GrpDCI"
        Me.GrpDCI.Size = New System.Drawing.Size(672, 304)
        Me.GrpDCI.TabIndex = 1
        Me.GrpDCI.Text = "GrpDCI"
        '
        'cmbDerDCICurrPair
        '
        Me.cmbDerDCICurrPair.Location = New System.Drawing.Point(194, 54)
        Me.cmbDerDCICurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerDCICurrPair.Name = "cmbDerDCICurrPair"
        Me.cmbDerDCICurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerDCICurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerDCICurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cmbDerDCICurrPair.Properties.DropDownRows = 8
        Me.cmbDerDCICurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerDCICurrPair.Properties.HotTrackItems = False
        Me.cmbDerDCICurrPair.Properties.NullText = ""
        Me.cmbDerDCICurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerDCICurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbDerDCICurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerDCICurrPair.Size = New System.Drawing.Size(170, 22)
        Me.cmbDerDCICurrPair.TabIndex = 30
        Me.cmbDerDCICurrPair.Tag = "CI"
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule34.ErrorText = "Please Enter Base Currency"
        Me.dvpDerDCI.SetValidationRule(Me.cmbDerDCICurrPair, ConditionValidationRule34)
        '
        'lblDerDCICurrPair
        '
        Me.lblDerDCICurrPair.Location = New System.Drawing.Point(42, 58)
        Me.lblDerDCICurrPair.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerDCICurrPair.Name = "lblDerDCICurrPair"
        Me.lblDerDCICurrPair.Size = New System.Drawing.Size(100, 16)
        Me.lblDerDCICurrPair.TabIndex = 50
        Me.lblDerDCICurrPair.Text = "lblDerDCICurrPair"
        '
        'cmbDerDCIBasis
        '
        Me.cmbDerDCIBasis.EditValue = ""
        Me.cmbDerDCIBasis.Location = New System.Drawing.Point(194, 182)
        Me.cmbDerDCIBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerDCIBasis.Name = "cmbDerDCIBasis"
        Me.cmbDerDCIBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerDCIBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerDCIBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbDerDCIBasis.Properties.Items.AddRange(New Object() {"365", "360"})
        Me.cmbDerDCIBasis.Properties.NullText = "0"
        Me.cmbDerDCIBasis.Size = New System.Drawing.Size(170, 22)
        Me.cmbDerDCIBasis.TabIndex = 34
        Me.cmbDerDCIBasis.Tag = "CI"
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule35.ErrorText = "Please Select Basis"
        Me.dvpDerDCI.SetValidationRule(Me.cmbDerDCIBasis, ConditionValidationRule35)
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.cmbDerDCIBasis, ConditionValidationRule36)
        '
        'lblDerDCIBasis
        '
        Me.lblDerDCIBasis.Location = New System.Drawing.Point(42, 186)
        Me.lblDerDCIBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerDCIBasis.Name = "lblDerDCIBasis"
        Me.lblDerDCIBasis.Size = New System.Drawing.Size(82, 16)
        Me.lblDerDCIBasis.TabIndex = 48
        Me.lblDerDCIBasis.Text = "lblDerDCIBasis"
        '
        'lblDerDCICshCP
        '
        Me.lblDerDCICshCP.Location = New System.Drawing.Point(42, 154)
        Me.lblDerDCICshCP.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerDCICshCP.Name = "lblDerDCICshCP"
        Me.lblDerDCICshCP.Size = New System.Drawing.Size(89, 16)
        Me.lblDerDCICshCP.TabIndex = 46
        Me.lblDerDCICshCP.Text = "lblDerDCICshCP"
        '
        'cmbDerDCICshCp
        '
        Me.cmbDerDCICshCp.Location = New System.Drawing.Point(194, 150)
        Me.cmbDerDCICshCp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerDCICshCp.Name = "cmbDerDCICshCp"
        Me.cmbDerDCICshCp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerDCICshCp.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerDCICshCp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cmbDerDCICshCp.Properties.DropDownRows = 8
        Me.cmbDerDCICshCp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerDCICshCp.Properties.HotTrackItems = False
        Me.cmbDerDCICshCp.Properties.NullText = ""
        Me.cmbDerDCICshCp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerDCICshCp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbDerDCICshCp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerDCICshCp.Size = New System.Drawing.Size(170, 22)
        Me.cmbDerDCICshCp.TabIndex = 33
        Me.cmbDerDCICshCp.Tag = "CI"
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule37.ErrorText = "Please Enter Cash Counter Party"
        Me.dvpDerDCI.SetValidationRule(Me.cmbDerDCICshCp, ConditionValidationRule37)
        '
        'cmbDerDCIAltCurr
        '
        Me.cmbDerDCIAltCurr.Location = New System.Drawing.Point(194, 118)
        Me.cmbDerDCIAltCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerDCIAltCurr.Name = "cmbDerDCIAltCurr"
        Me.cmbDerDCIAltCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerDCIAltCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerDCIAltCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cmbDerDCIAltCurr.Properties.DropDownRows = 8
        Me.cmbDerDCIAltCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerDCIAltCurr.Properties.HotTrackItems = False
        Me.cmbDerDCIAltCurr.Properties.NullText = ""
        Me.cmbDerDCIAltCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerDCIAltCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbDerDCIAltCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerDCIAltCurr.Size = New System.Drawing.Size(170, 22)
        Me.cmbDerDCIAltCurr.TabIndex = 32
        Me.cmbDerDCIAltCurr.Tag = "CI"
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule38.ErrorText = "Please Enter Alternate Currency"
        Me.dvpDerDCI.SetValidationRule(Me.cmbDerDCIAltCurr, ConditionValidationRule38)
        '
        'lblDerDCIAltCurr
        '
        Me.lblDerDCIAltCurr.Location = New System.Drawing.Point(42, 122)
        Me.lblDerDCIAltCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerDCIAltCurr.Name = "lblDerDCIAltCurr"
        Me.lblDerDCIAltCurr.Size = New System.Drawing.Size(93, 16)
        Me.lblDerDCIAltCurr.TabIndex = 43
        Me.lblDerDCIAltCurr.Text = "lblDerDCIAltCurr"
        '
        'cmbDerDCIBaseCurr
        '
        Me.cmbDerDCIBaseCurr.Location = New System.Drawing.Point(194, 86)
        Me.cmbDerDCIBaseCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerDCIBaseCurr.Name = "cmbDerDCIBaseCurr"
        Me.cmbDerDCIBaseCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerDCIBaseCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerDCIBaseCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cmbDerDCIBaseCurr.Properties.DropDownRows = 8
        Me.cmbDerDCIBaseCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerDCIBaseCurr.Properties.HotTrackItems = False
        Me.cmbDerDCIBaseCurr.Properties.NullText = ""
        Me.cmbDerDCIBaseCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbDerDCIBaseCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbDerDCIBaseCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbDerDCIBaseCurr.Size = New System.Drawing.Size(170, 22)
        Me.cmbDerDCIBaseCurr.TabIndex = 31
        Me.cmbDerDCIBaseCurr.Tag = "CI"
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule39.ErrorText = "Please Enter Base Currency"
        Me.dvpDerDCI.SetValidationRule(Me.cmbDerDCIBaseCurr, ConditionValidationRule39)
        '
        'lblDerDCIBaseCurr
        '
        Me.lblDerDCIBaseCurr.Location = New System.Drawing.Point(42, 90)
        Me.lblDerDCIBaseCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerDCIBaseCurr.Name = "lblDerDCIBaseCurr"
        Me.lblDerDCIBaseCurr.Size = New System.Drawing.Size(105, 16)
        Me.lblDerDCIBaseCurr.TabIndex = 42
        Me.lblDerDCIBaseCurr.Text = "lblDerDCIBaseCurr"
        '
        'TPSP
        '
        Me.TPSP.Controls.Add(Me.GrpSP)
        Me.TPSP.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TPSP.Name = "TPSP"
        Me.TPSP.Size = New System.Drawing.Size(672, 304)
        Me.TPSP.Text = "TPSP"
        '
        'GrpSP
        '
        Me.GrpSP.Controls.Add(Me.meDerSPDescription)
        Me.GrpSP.Controls.Add(Me.lblDerSPDescription)
        Me.GrpSP.Controls.Add(Me.lblDerSPTotalObsPeriod)
        Me.GrpSP.Controls.Add(Me.txtDerSPTotalObsPeriod)
        Me.GrpSP.Controls.Add(Me.dtpDerSPIssueDate)
        Me.GrpSP.Controls.Add(Me.lblDerSPIssueDate)
        Me.GrpSP.Controls.Add(Me.lblDerSPMaturityDate)
        Me.GrpSP.Controls.Add(Me.dtpDerSPMaturityDate)
        Me.GrpSP.Controls.Add(Me.dtpDerSPGuaranteedDate)
        Me.GrpSP.Controls.Add(Me.lblDerSPGuaranteedDate)
        Me.GrpSP.Controls.Add(Me.txtDerSPFrequency)
        Me.GrpSP.Controls.Add(Me.lblDerSPFrequency)
        Me.GrpSP.Controls.Add(Me.cmbDerSPExcelBasis)
        Me.GrpSP.Controls.Add(Me.lblDerSPExcelBasis)
        Me.GrpSP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpSP.Location = New System.Drawing.Point(0, 0)
        Me.GrpSP.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.GrpSP.Name = "GrpSP"
        Me.GrpSP.Size = New System.Drawing.Size(672, 304)
        Me.GrpSP.TabIndex = 0
        Me.GrpSP.Text = "GrpSP"
        '
        'meDerSPDescription
        '
        Me.meDerSPDescription.Location = New System.Drawing.Point(192, 130)
        Me.meDerSPDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.meDerSPDescription.Name = "meDerSPDescription"
        Me.meDerSPDescription.Size = New System.Drawing.Size(313, 68)
        Me.meDerSPDescription.TabIndex = 63
        '
        'lblDerSPDescription
        '
        Me.lblDerSPDescription.Location = New System.Drawing.Point(41, 133)
        Me.lblDerSPDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPDescription.Name = "lblDerSPDescription"
        Me.lblDerSPDescription.Size = New System.Drawing.Size(111, 16)
        Me.lblDerSPDescription.TabIndex = 65
        Me.lblDerSPDescription.Text = "lblDerSPDescription"
        '
        'lblDerSPTotalObsPeriod
        '
        Me.lblDerSPTotalObsPeriod.Location = New System.Drawing.Point(41, 270)
        Me.lblDerSPTotalObsPeriod.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPTotalObsPeriod.Name = "lblDerSPTotalObsPeriod"
        Me.lblDerSPTotalObsPeriod.Size = New System.Drawing.Size(135, 16)
        Me.lblDerSPTotalObsPeriod.TabIndex = 63
        Me.lblDerSPTotalObsPeriod.Text = "lblDerSPTotalObsPeriod"
        Me.lblDerSPTotalObsPeriod.Visible = False
        '
        'txtDerSPTotalObsPeriod
        '
        Me.txtDerSPTotalObsPeriod.EditValue = ""
        Me.txtDerSPTotalObsPeriod.Location = New System.Drawing.Point(192, 267)
        Me.txtDerSPTotalObsPeriod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerSPTotalObsPeriod.Name = "txtDerSPTotalObsPeriod"
        Me.txtDerSPTotalObsPeriod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDerSPTotalObsPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerSPTotalObsPeriod.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDerSPTotalObsPeriod.Properties.MaskSettings.Set("mask", "n0")
        Me.txtDerSPTotalObsPeriod.Properties.UseMaskAsDisplayFormat = True
        Me.txtDerSPTotalObsPeriod.Size = New System.Drawing.Size(175, 22)
        Me.txtDerSPTotalObsPeriod.TabIndex = 62
        Me.txtDerSPTotalObsPeriod.Visible = False
        '
        'dtpDerSPIssueDate
        '
        Me.dtpDerSPIssueDate.EditValue = Nothing
        Me.dtpDerSPIssueDate.Location = New System.Drawing.Point(192, 41)
        Me.dtpDerSPIssueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerSPIssueDate.Name = "dtpDerSPIssueDate"
        Me.dtpDerSPIssueDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDerSPIssueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerSPIssueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerSPIssueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDerSPIssueDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpDerSPIssueDate.TabIndex = 7
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.dtpDerSPIssueDate, ConditionValidationRule40)
        '
        'lblDerSPIssueDate
        '
        Me.lblDerSPIssueDate.Location = New System.Drawing.Point(41, 44)
        Me.lblDerSPIssueDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPIssueDate.Name = "lblDerSPIssueDate"
        Me.lblDerSPIssueDate.Size = New System.Drawing.Size(104, 16)
        Me.lblDerSPIssueDate.TabIndex = 61
        Me.lblDerSPIssueDate.Text = "lblDerSPIssueDate"
        '
        'lblDerSPMaturityDate
        '
        Me.lblDerSPMaturityDate.Location = New System.Drawing.Point(41, 78)
        Me.lblDerSPMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPMaturityDate.Name = "lblDerSPMaturityDate"
        Me.lblDerSPMaturityDate.Size = New System.Drawing.Size(120, 16)
        Me.lblDerSPMaturityDate.TabIndex = 59
        Me.lblDerSPMaturityDate.Text = "lblDerSPMaturityDate"
        '
        'dtpDerSPMaturityDate
        '
        Me.dtpDerSPMaturityDate.EditValue = Nothing
        Me.dtpDerSPMaturityDate.Location = New System.Drawing.Point(192, 71)
        Me.dtpDerSPMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerSPMaturityDate.Name = "dtpDerSPMaturityDate"
        Me.dtpDerSPMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDerSPMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerSPMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerSPMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDerSPMaturityDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpDerSPMaturityDate.TabIndex = 8
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.dtpDerSPMaturityDate, ConditionValidationRule41)
        '
        'dtpDerSPGuaranteedDate
        '
        Me.dtpDerSPGuaranteedDate.EditValue = Nothing
        Me.dtpDerSPGuaranteedDate.Location = New System.Drawing.Point(192, 101)
        Me.dtpDerSPGuaranteedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerSPGuaranteedDate.Name = "dtpDerSPGuaranteedDate"
        Me.dtpDerSPGuaranteedDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDerSPGuaranteedDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerSPGuaranteedDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerSPGuaranteedDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDerSPGuaranteedDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpDerSPGuaranteedDate.TabIndex = 9
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.dtpDerSPGuaranteedDate, ConditionValidationRule42)
        '
        'lblDerSPGuaranteedDate
        '
        Me.lblDerSPGuaranteedDate.Location = New System.Drawing.Point(41, 103)
        Me.lblDerSPGuaranteedDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPGuaranteedDate.Name = "lblDerSPGuaranteedDate"
        Me.lblDerSPGuaranteedDate.Size = New System.Drawing.Size(140, 16)
        Me.lblDerSPGuaranteedDate.TabIndex = 57
        Me.lblDerSPGuaranteedDate.Text = "lblDerSPGuaranteedDate"
        '
        'txtDerSPFrequency
        '
        Me.txtDerSPFrequency.EditValue = ""
        Me.txtDerSPFrequency.Location = New System.Drawing.Point(192, 238)
        Me.txtDerSPFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDerSPFrequency.Name = "txtDerSPFrequency"
        Me.txtDerSPFrequency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDerSPFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.txtDerSPFrequency.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDerSPFrequency.Properties.MaskSettings.Set("mask", "n0")
        Me.txtDerSPFrequency.Properties.UseMaskAsDisplayFormat = True
        Me.txtDerSPFrequency.Size = New System.Drawing.Size(175, 22)
        Me.txtDerSPFrequency.TabIndex = 11
        Me.txtDerSPFrequency.Visible = False
        '
        'lblDerSPFrequency
        '
        Me.lblDerSPFrequency.Location = New System.Drawing.Point(41, 240)
        Me.lblDerSPFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPFrequency.Name = "lblDerSPFrequency"
        Me.lblDerSPFrequency.Size = New System.Drawing.Size(107, 16)
        Me.lblDerSPFrequency.TabIndex = 54
        Me.lblDerSPFrequency.Text = "lblDerSPFrequency"
        Me.lblDerSPFrequency.Visible = False
        '
        'cmbDerSPExcelBasis
        '
        Me.cmbDerSPExcelBasis.EditValue = ""
        Me.cmbDerSPExcelBasis.Location = New System.Drawing.Point(192, 207)
        Me.cmbDerSPExcelBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerSPExcelBasis.Name = "cmbDerSPExcelBasis"
        Me.cmbDerSPExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbDerSPExcelBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerSPExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbDerSPExcelBasis.Properties.NullText = "0"
        Me.cmbDerSPExcelBasis.Size = New System.Drawing.Size(175, 22)
        Me.cmbDerSPExcelBasis.TabIndex = 10
        Me.cmbDerSPExcelBasis.Tag = ""
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule43.ErrorText = "Please Select Basis"
        Me.dvpDerDCI.SetValidationRule(Me.cmbDerSPExcelBasis, ConditionValidationRule43)
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterThanOrEqual
        ConditionValidationRule44.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.cmbDerSPExcelBasis, ConditionValidationRule44)
        Me.cmbDerSPExcelBasis.Visible = False
        '
        'lblDerSPExcelBasis
        '
        Me.lblDerSPExcelBasis.Location = New System.Drawing.Point(41, 210)
        Me.lblDerSPExcelBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerSPExcelBasis.Name = "lblDerSPExcelBasis"
        Me.lblDerSPExcelBasis.Size = New System.Drawing.Size(106, 16)
        Me.lblDerSPExcelBasis.TabIndex = 52
        Me.lblDerSPExcelBasis.Text = "lblDerSPExcelBasis"
        Me.lblDerSPExcelBasis.Visible = False
        '
        'ForexMain
        '
        Me.ForexMain.Controls.Add(Me.gcFrxMain)
        Me.ForexMain.DescriptionText = ""
        Me.ForexMain.Margin = New System.Windows.Forms.Padding(4)
        Me.ForexMain.Name = "ForexMain"
        Me.ForexMain.Size = New System.Drawing.Size(925, 543)
        Me.ForexMain.Text = "FrxMainText"
        '
        'gcFrxMain
        '
        Me.gcFrxMain.Controls.Add(Me.cmbFrxCommAssetClass)
        Me.gcFrxMain.Controls.Add(Me.lblFrxCommAssetClass)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxValMethod)
        Me.gcFrxMain.Controls.Add(Me.lblFrxValMethod)
        Me.gcFrxMain.Controls.Add(Me.lblFrxComplianceAssetClass)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxComplianceAssetClass)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxStockCycle)
        Me.gcFrxMain.Controls.Add(Me.lblFrxCPCode)
        Me.gcFrxMain.Controls.Add(Me.txtFrxCPCode)
        Me.gcFrxMain.Controls.Add(Me.txtFrxCshCP)
        Me.gcFrxMain.Controls.Add(Me.LabelControl3)
        Me.gcFrxMain.Controls.Add(Me.LabelControl2)
        Me.gcFrxMain.Controls.Add(Me.LabelControl1)
        Me.gcFrxMain.Controls.Add(Me.txtFrxWithHoldingTax)
        Me.gcFrxMain.Controls.Add(Me.lblFrxDecla)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxDecla)
        Me.gcFrxMain.Controls.Add(Me.lblFrxIDSource)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxIDSource)
        Me.gcFrxMain.Controls.Add(Me.lblFrxWithHoldingTax)
        Me.gcFrxMain.Controls.Add(Me.calcFrxRebateRate)
        Me.gcFrxMain.Controls.Add(Me.lblFrxRebateRate)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxRebatableFlag)
        Me.gcFrxMain.Controls.Add(Me.lblFrxRebateFlag)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxCountryID)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxAssetClass)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxAccType)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxCshCP)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxCurr1)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxCurr2)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxListedTrade)
        Me.gcFrxMain.Controls.Add(Me.lblFrxListed)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxBasis)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxFBank)
        Me.gcFrxMain.Controls.Add(Me.cmbFrxIslamic)
        Me.gcFrxMain.Controls.Add(Me.lblFrxISINCode)
        Me.gcFrxMain.Controls.Add(Me.txtFrxISINCode)
        Me.gcFrxMain.Controls.Add(Me.lblFrxStockCycle)
        Me.gcFrxMain.Controls.Add(Me.lblFrxBasis)
        Me.gcFrxMain.Controls.Add(Me.lblFrxForBank)
        Me.gcFrxMain.Controls.Add(Me.lblFrxIslamic)
        Me.gcFrxMain.Controls.Add(Me.lblFrxCountryID)
        Me.gcFrxMain.Controls.Add(Me.lblFrxAssetClass)
        Me.gcFrxMain.Controls.Add(Me.lblFrxAccType)
        Me.gcFrxMain.Controls.Add(Me.lblFrxCurr2)
        Me.gcFrxMain.Controls.Add(Me.txtFrxCurr2)
        Me.gcFrxMain.Controls.Add(Me.lblFrxCurr1)
        Me.gcFrxMain.Controls.Add(Me.txtFrxCurr1)
        Me.gcFrxMain.Controls.Add(Me.lblFrxCshCP)
        Me.gcFrxMain.Controls.Add(Me.txtFrxID)
        Me.gcFrxMain.Controls.Add(Me.lblFrxDesc)
        Me.gcFrxMain.Controls.Add(Me.txtFrxDesc)
        Me.gcFrxMain.Controls.Add(Me.txtFrxStockName)
    End Sub

End Class
