Partial Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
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
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        '
        'TxtAgentName
        '
        Me.TxtAgentName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAgentName.Properties.MaxLength = 50
        Me.TxtAgentName.Size = New System.Drawing.Size(397, 22)
        Me.TxtAgentName.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtAgentName, ConditionValidationRule1)
        '
        'LblAgentName
        '
        Me.LblAgentName.Location = New System.Drawing.Point(40, 45)
        Me.LblAgentName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAgentName.Name = "LblAgentName"
        Me.LblAgentName.Size = New System.Drawing.Size(126, 16)
        Me.LblAgentName.TabIndex = 7
        Me.LblAgentName.Text = "Agent/Referral Name:"
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(212, 355)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStatus.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbStatus.Properties.DropDownRows = 8
        Me.cmbStatus.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStatus.Properties.HotTrackItems = False
        Me.cmbStatus.Properties.NullText = ""
        Me.cmbStatus.Properties.PopupWidth = 408
        Me.cmbStatus.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbStatus.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStatus.Size = New System.Drawing.Size(175, 22)
        Me.cmbStatus.TabIndex = 12
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbStatus, ConditionValidationRule2)
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(212, 13)
        Me.TxtCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCode.Properties.MaxLength = 15
        Me.TxtCode.Size = New System.Drawing.Size(124, 22)
        Me.TxtCode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtCode, ConditionValidationRule3)
        '
        'CmbSalutation
        '
        Me.CmbSalutation.Location = New System.Drawing.Point(212, 42)
        Me.CmbSalutation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbSalutation.Name = "CmbSalutation"
        Me.CmbSalutation.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSalutation.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSalutation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSalutation.Properties.Items.AddRange(New Object() {"Mrs", "Ms", "Mr", "Sir", "Dr", "Dato", "Datin", "Datuk", "Dato’", "N/A", ""})
        Me.CmbSalutation.Size = New System.Drawing.Size(76, 22)
        Me.CmbSalutation.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbSalutation, ConditionValidationRule4)
        '
        'LblAgencyCode
        '
        Me.LblAgencyCode.Location = New System.Drawing.Point(40, 75)
        Me.LblAgencyCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAgencyCode.Name = "LblAgencyCode"
        Me.LblAgencyCode.Size = New System.Drawing.Size(79, 16)
        Me.LblAgencyCode.TabIndex = 11
        Me.LblAgencyCode.Text = "Agency Code:"
        '
        'lblTerminationDate
        '
        Me.lblTerminationDate.Location = New System.Drawing.Point(40, 330)
        Me.lblTerminationDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.lblTerminationDate.Name = "lblTerminationDate"
        Me.lblTerminationDate.Size = New System.Drawing.Size(104, 16)
        Me.lblTerminationDate.TabIndex = 123
        Me.lblTerminationDate.Text = "Termination Date:"
        '
        'CmbAgentCom
        '
        Me.CmbAgentCom.Location = New System.Drawing.Point(212, 211)
        Me.CmbAgentCom.Name = "CmbAgentCom"
        Me.CmbAgentCom.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCom.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbAgentCom.Properties.DropDownRows = 8
        Me.CmbAgentCom.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCom.Properties.HotTrackItems = False
        Me.CmbAgentCom.Properties.NullText = ""
        Me.CmbAgentCom.Properties.PopupWidth = 408
        Me.CmbAgentCom.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbAgentCom.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgentCom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCom.Size = New System.Drawing.Size(175, 22)
        Me.CmbAgentCom.TabIndex = 5
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgentCom, ConditionValidationRule5)
        '
        'dtpTerminationDate
        '
        Me.dtpTerminationDate.EditValue = Nothing
        Me.dtpTerminationDate.Location = New System.Drawing.Point(212, 326)
        Me.dtpTerminationDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.dtpTerminationDate.Name = "dtpTerminationDate"
        Me.dtpTerminationDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTerminationDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTerminationDate.Size = New System.Drawing.Size(124, 22)
        Me.dtpTerminationDate.TabIndex = 11
        '
        'LblAgentComCat
        '
        Me.LblAgentComCat.Location = New System.Drawing.Point(42, 217)
        Me.LblAgentComCat.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAgentComCat.Name = "LblAgentComCat"
        Me.LblAgentComCat.Size = New System.Drawing.Size(138, 16)
        Me.LblAgentComCat.TabIndex = 13
        Me.LblAgentComCat.Text = "Agent Comm. Category:"
        '
        'cmbRank
        '
        Me.cmbRank.Location = New System.Drawing.Point(212, 241)
        Me.cmbRank.Name = "cmbRank"
        Me.cmbRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbRank.Properties.DropDownRows = 8
        Me.cmbRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRank.Properties.HotTrackItems = False
        Me.cmbRank.Properties.NullText = ""
        Me.cmbRank.Properties.PopupWidth = 408
        Me.cmbRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRank.Size = New System.Drawing.Size(175, 22)
        Me.cmbRank.TabIndex = 22
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbRank, ConditionValidationRule6)
        '
        'dtStartDate
        '
        Me.dtStartDate.EditValue = Nothing
        Me.dtStartDate.Location = New System.Drawing.Point(212, 301)
        Me.dtStartDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtStartDate.Size = New System.Drawing.Size(124, 22)
        Me.dtStartDate.TabIndex = 10
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtStartDate, ConditionValidationRule7)
        '
        'cmbFXSource
        '
        Me.cmbFXSource.Location = New System.Drawing.Point(734, 331)
        Me.cmbFXSource.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cmbFXSource.Name = "cmbFXSource"
        Me.cmbFXSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFXSource.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFXSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFXSource.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbFXSource.Size = New System.Drawing.Size(124, 22)
        Me.cmbFXSource.TabIndex = 42
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbFXSource, ConditionValidationRule8)
        '
        'LblStartDate
        '
        Me.LblStartDate.Location = New System.Drawing.Point(40, 303)
        Me.LblStartDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(63, 16)
        Me.LblStartDate.TabIndex = 19
        Me.LblStartDate.Text = "Start Date:"
        '
        'chkUpAgtCode
        '
        Me.chkUpAgtCode.Location = New System.Drawing.Point(403, 587)
        Me.chkUpAgtCode.Name = "chkUpAgtCode"
        Me.chkUpAgtCode.Properties.AutoWidth = True
        Me.chkUpAgtCode.Properties.Caption = "Set Current Agent"
        Me.chkUpAgtCode.Size = New System.Drawing.Size(128, 21)
        Me.chkUpAgtCode.TabIndex = 21
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.chkUpAgtCode, ConditionValidationRule9)
        '
        'LblStatus
        '
        Me.LblStatus.Location = New System.Drawing.Point(40, 358)
        Me.LblStatus.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(41, 16)
        Me.LblStatus.TabIndex = 21
        Me.LblStatus.Text = "Status:"
        '
        'LblFXSource
        '
        Me.LblFXSource.Location = New System.Drawing.Point(582, 330)
        Me.LblFXSource.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblFXSource.Name = "LblFXSource"
        Me.LblFXSource.Size = New System.Drawing.Size(64, 16)
        Me.LblFXSource.TabIndex = 121
        Me.LblFXSource.Text = "FX Source:"
        '
        'CmbCompanyID
        '
        Me.CmbCompanyID.Location = New System.Drawing.Point(734, 454)
        Me.CmbCompanyID.Name = "CmbCompanyID"
        Me.CmbCompanyID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCompanyID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCompanyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCompanyID.Properties.DropDownRows = 8
        Me.CmbCompanyID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCompanyID.Properties.HotTrackItems = False
        Me.CmbCompanyID.Properties.NullText = ""
        Me.CmbCompanyID.Properties.PopupWidth = 408
        Me.CmbCompanyID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbCompanyID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCompanyID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCompanyID.Size = New System.Drawing.Size(175, 22)
        Me.CmbCompanyID.TabIndex = 13
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbCompanyID, ConditionValidationRule10)
        '
        'LblCompanyID
        '
        Me.LblCompanyID.Location = New System.Drawing.Point(580, 456)
        Me.LblCompanyID.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCompanyID.Name = "LblCompanyID"
        Me.LblCompanyID.Size = New System.Drawing.Size(74, 16)
        Me.LblCompanyID.TabIndex = 87
        Me.LblCompanyID.Text = "Company ID:"
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(734, 186)
        Me.TxtTel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTel.Properties.MaxLength = 64
        Me.TxtTel.Size = New System.Drawing.Size(124, 22)
        Me.TxtTel.TabIndex = 32
        '
        'cmbSubAgentType
        '
        Me.cmbSubAgentType.Location = New System.Drawing.Point(212, 99)
        Me.cmbSubAgentType.Name = "cmbSubAgentType"
        Me.cmbSubAgentType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSubAgentType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSubAgentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbSubAgentType.Properties.DropDownRows = 8
        Me.cmbSubAgentType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSubAgentType.Properties.HotTrackItems = False
        Me.cmbSubAgentType.Properties.NullText = ""
        Me.cmbSubAgentType.Properties.PopupWidth = 408
        Me.cmbSubAgentType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbSubAgentType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSubAgentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSubAgentType.Size = New System.Drawing.Size(175, 22)
        Me.cmbSubAgentType.TabIndex = 7
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbSubAgentType, ConditionValidationRule11)
        '
        'LblTel
        '
        Me.LblTel.Location = New System.Drawing.Point(580, 189)
        Me.LblTel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(23, 16)
        Me.LblTel.TabIndex = 25
        Me.LblTel.Text = "Tel:"
        '
        'LblSubAgentType
        '
        Me.LblSubAgentType.Location = New System.Drawing.Point(40, 102)
        Me.LblSubAgentType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblSubAgentType.Name = "LblSubAgentType"
        Me.LblSubAgentType.Size = New System.Drawing.Size(96, 16)
        Me.LblSubAgentType.TabIndex = 85
        Me.LblSubAgentType.Text = "Sub Agent Type:"
        '
        'TxtMobile
        '
        Me.TxtMobile.Location = New System.Drawing.Point(734, 211)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMobile.Properties.MaxLength = 64
        Me.TxtMobile.Size = New System.Drawing.Size(124, 22)
        Me.TxtMobile.TabIndex = 33
        '
        'TxtCrSettLag
        '
        Me.TxtCrSettLag.Location = New System.Drawing.Point(734, 303)
        Me.TxtCrSettLag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtCrSettLag.Name = "TxtCrSettLag"
        Me.TxtCrSettLag.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCrSettLag.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCrSettLag.Size = New System.Drawing.Size(124, 22)
        Me.TxtCrSettLag.TabIndex = 41
        '
        'LblMobile
        '
        Me.LblMobile.Location = New System.Drawing.Point(580, 218)
        Me.LblMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMobile.Name = "LblMobile"
        Me.LblMobile.Size = New System.Drawing.Size(42, 16)
        Me.LblMobile.TabIndex = 27
        Me.LblMobile.Text = "Mobile:"
        '
        'LblCrSettLag
        '
        Me.LblCrSettLag.Location = New System.Drawing.Point(580, 301)
        Me.LblCrSettLag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCrSettLag.Name = "LblCrSettLag"
        Me.LblCrSettLag.Size = New System.Drawing.Size(143, 16)
        Me.LblCrSettLag.TabIndex = 83
        Me.LblCrSettLag.Text = "Creation Settlement Lag:"
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(580, 271)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(36, 16)
        Me.LblEmail.TabIndex = 28
        Me.LblEmail.Text = "Email:"
        '
        'CmbAgencyCode
        '
        Me.CmbAgencyCode.Location = New System.Drawing.Point(212, 70)
        Me.CmbAgencyCode.Name = "CmbAgencyCode"
        Me.CmbAgencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbAgencyCode.Properties.DropDownRows = 8
        Me.CmbAgencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgencyCode.Properties.HotTrackItems = False
        Me.CmbAgencyCode.Properties.NullText = ""
        Me.CmbAgencyCode.Properties.PopupWidth = 408
        Me.CmbAgencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbAgencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgencyCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbAgencyCode.TabIndex = 4
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgencyCode, ConditionValidationRule12)
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(734, 269)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmail.Properties.MaxLength = 50
        Me.TxtEmail.Size = New System.Drawing.Size(250, 22)
        Me.TxtEmail.TabIndex = 34
        '
        'TxtIncorNo
        '
        Me.TxtIncorNo.Location = New System.Drawing.Point(734, 517)
        Me.TxtIncorNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtIncorNo.Name = "TxtIncorNo"
        Me.TxtIncorNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtIncorNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtIncorNo.Properties.MaxLength = 20
        Me.TxtIncorNo.Size = New System.Drawing.Size(124, 22)
        Me.TxtIncorNo.TabIndex = 9
        '
        'TxtIC
        '
        Me.TxtIC.Location = New System.Drawing.Point(734, 157)
        Me.TxtIC.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtIC.Name = "TxtIC"
        Me.TxtIC.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtIC.Properties.Appearance.Options.UseBackColor = True
        Me.TxtIC.Properties.MaxLength = 15
        Me.TxtIC.Size = New System.Drawing.Size(250, 22)
        Me.TxtIC.TabIndex = 31
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtIC, ConditionValidationRule13)
        '
        'LblIncNo
        '
        Me.LblIncNo.Location = New System.Drawing.Point(580, 523)
        Me.LblIncNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblIncNo.Name = "LblIncNo"
        Me.LblIncNo.Size = New System.Drawing.Size(108, 16)
        Me.LblIncNo.TabIndex = 81
        Me.LblIncNo.Text = "Incorporation No. :"
        '
        'LblICNo
        '
        Me.LblICNo.Location = New System.Drawing.Point(580, 163)
        Me.LblICNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblICNo.Name = "LblICNo"
        Me.LblICNo.Size = New System.Drawing.Size(66, 16)
        Me.LblICNo.TabIndex = 31
        Me.LblICNo.Text = "IC Number:"
        '
        'CmbBankAccount1
        '
        Me.CmbBankAccount1.Location = New System.Drawing.Point(212, 416)
        Me.CmbBankAccount1.Name = "CmbBankAccount1"
        Me.CmbBankAccount1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbBankAccount1.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBankAccount1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbBankAccount1.Properties.DropDownRows = 8
        Me.CmbBankAccount1.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBankAccount1.Properties.HotTrackItems = False
        Me.CmbBankAccount1.Properties.NullText = ""
        Me.CmbBankAccount1.Properties.PopupWidth = 408
        Me.CmbBankAccount1.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbBankAccount1.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbBankAccount1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBankAccount1.Size = New System.Drawing.Size(175, 22)
        Me.CmbBankAccount1.TabIndex = 15
        '
        'LBLRecruiter
        '
        Me.LBLRecruiter.Location = New System.Drawing.Point(40, 563)
        Me.LBLRecruiter.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LBLRecruiter.Name = "LBLRecruiter"
        Me.LBLRecruiter.Size = New System.Drawing.Size(57, 16)
        Me.LBLRecruiter.TabIndex = 33
        Me.LBLRecruiter.Text = "Recruiter:"
        '
        'LblRank
        '
        Me.LblRank.Location = New System.Drawing.Point(40, 245)
        Me.LblRank.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblRank.Name = "LblRank"
        Me.LblRank.Size = New System.Drawing.Size(33, 16)
        Me.LblRank.TabIndex = 35
        Me.LblRank.Text = "Rank:"
        '
        'CmbUpline
        '
        Me.CmbUpline.Location = New System.Drawing.Point(212, 587)
        Me.CmbUpline.Name = "CmbUpline"
        Me.CmbUpline.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUpline.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUpline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbUpline.Properties.DropDownRows = 8
        Me.CmbUpline.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbUpline.Properties.HotTrackItems = False
        Me.CmbUpline.Properties.NullText = ""
        Me.CmbUpline.Properties.PopupWidth = 408
        Me.CmbUpline.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbUpline.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbUpline.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUpline.Size = New System.Drawing.Size(175, 22)
        Me.CmbUpline.TabIndex = 20
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbUpline, ConditionValidationRule14)
        '
        'LblUpline
        '
        Me.LblUpline.Location = New System.Drawing.Point(42, 592)
        Me.LblUpline.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblUpline.Name = "LblUpline"
        Me.LblUpline.Size = New System.Drawing.Size(40, 16)
        Me.LblUpline.TabIndex = 37
        Me.LblUpline.Text = "Upline:"
        '
        'CmbBankAccount
        '
        Me.CmbBankAccount.Location = New System.Drawing.Point(212, 387)
        Me.CmbBankAccount.Name = "CmbBankAccount"
        Me.CmbBankAccount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBankAccount.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBankAccount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbBankAccount.Properties.DropDownRows = 8
        Me.CmbBankAccount.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBankAccount.Properties.HotTrackItems = False
        Me.CmbBankAccount.Properties.NullText = ""
        Me.CmbBankAccount.Properties.PopupWidth = 408
        Me.CmbBankAccount.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbBankAccount.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbBankAccount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBankAccount.Size = New System.Drawing.Size(175, 22)
        Me.CmbBankAccount.TabIndex = 14
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbBankAccount, ConditionValidationRule15)
        '
        'LblBankAccNo1
        '
        Me.LblBankAccNo1.Location = New System.Drawing.Point(40, 392)
        Me.LblBankAccNo1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblBankAccNo1.Name = "LblBankAccNo1"
        Me.LblBankAccNo1.Size = New System.Drawing.Size(139, 16)
        Me.LblBankAccNo1.TabIndex = 39
        Me.LblBankAccNo1.Text = "Individual Bank Account:"
        '
        'LblTrailerFlag
        '
        Me.LblTrailerFlag.Location = New System.Drawing.Point(582, 360)
        Me.LblTrailerFlag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTrailerFlag.Name = "LblTrailerFlag"
        Me.LblTrailerFlag.Size = New System.Drawing.Size(71, 16)
        Me.LblTrailerFlag.TabIndex = 43
        Me.LblTrailerFlag.Text = "Trailer Flag:"
        '
        'TxtDesignation
        '
        Me.TxtDesignation.Location = New System.Drawing.Point(734, 131)
        Me.TxtDesignation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtDesignation.Name = "TxtDesignation"
        Me.TxtDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDesignation.Properties.MaxLength = 100
        Me.TxtDesignation.Size = New System.Drawing.Size(250, 22)
        Me.TxtDesignation.TabIndex = 30
        '
        'ChkTrailerFlag
        '
        Me.ChkTrailerFlag.Location = New System.Drawing.Point(734, 357)
        Me.ChkTrailerFlag.Name = "ChkTrailerFlag"
        Me.ChkTrailerFlag.Properties.Caption = "Receive Trailer"
        Me.ChkTrailerFlag.Size = New System.Drawing.Size(128, 21)
        Me.ChkTrailerFlag.TabIndex = 16
        '
        'TxtConPerson
        '
        Me.TxtConPerson.Location = New System.Drawing.Point(804, 42)
        Me.TxtConPerson.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtConPerson.Name = "TxtConPerson"
        Me.TxtConPerson.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtConPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtConPerson.Properties.MaxLength = 100
        Me.TxtConPerson.Size = New System.Drawing.Size(250, 22)
        Me.TxtConPerson.TabIndex = 29
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtConPerson, ConditionValidationRule16)
        '
        'cmbAgentType
        '
        Me.cmbAgentType.Location = New System.Drawing.Point(212, 155)
        Me.cmbAgentType.Name = "cmbAgentType"
        Me.cmbAgentType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbAgentType.Properties.DropDownRows = 8
        Me.cmbAgentType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentType.Properties.HotTrackItems = False
        Me.cmbAgentType.Properties.NullText = ""
        Me.cmbAgentType.Properties.PopupWidth = 408
        Me.cmbAgentType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbAgentType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAgentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentType.Size = New System.Drawing.Size(175, 22)
        Me.cmbAgentType.TabIndex = 6
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbAgentType, ConditionValidationRule17)
        '
        'LblBankAccNo2
        '
        Me.LblBankAccNo2.Location = New System.Drawing.Point(40, 419)
        Me.LblBankAccNo2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblBankAccNo2.Name = "LblBankAccNo2"
        Me.LblBankAccNo2.Size = New System.Drawing.Size(142, 16)
        Me.LblBankAccNo2.TabIndex = 62
        Me.LblBankAccNo2.Text = "Corporate Bank Account:"
        '
        'LblAgentType
        '
        Me.LblAgentType.Location = New System.Drawing.Point(42, 159)
        Me.LblAgentType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAgentType.Name = "LblAgentType"
        Me.LblAgentType.Size = New System.Drawing.Size(70, 16)
        Me.LblAgentType.TabIndex = 46
        Me.LblAgentType.Text = "Agent Type:"
        '
        'DtGSTRegDate
        '
        Me.DtGSTRegDate.EditValue = Nothing
        Me.DtGSTRegDate.Location = New System.Drawing.Point(212, 528)
        Me.DtGSTRegDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.DtGSTRegDate.Name = "DtGSTRegDate"
        Me.DtGSTRegDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.DtGSTRegDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtGSTRegDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtGSTRegDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtGSTRegDate.Size = New System.Drawing.Size(124, 22)
        Me.DtGSTRegDate.TabIndex = 18
        '
        'LblGSTRegDate
        '
        Me.LblGSTRegDate.Location = New System.Drawing.Point(40, 534)
        Me.LblGSTRegDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblGSTRegDate.Name = "LblGSTRegDate"
        Me.LblGSTRegDate.Size = New System.Drawing.Size(85, 16)
        Me.LblGSTRegDate.TabIndex = 48
        Me.LblGSTRegDate.Text = "GST Reg Date:"
        '
        'TxtGSTNumber
        '
        Me.TxtGSTNumber.Location = New System.Drawing.Point(212, 499)
        Me.TxtGSTNumber.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtGSTNumber.Name = "TxtGSTNumber"
        Me.TxtGSTNumber.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtGSTNumber.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGSTNumber.Properties.MaxLength = 20
        Me.TxtGSTNumber.Size = New System.Drawing.Size(175, 22)
        Me.TxtGSTNumber.TabIndex = 17
        '
        'LblGSTRegNo
        '
        Me.LblGSTRegNo.Location = New System.Drawing.Point(40, 502)
        Me.LblGSTRegNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblGSTRegNo.Name = "LblGSTRegNo"
        Me.LblGSTRegNo.Size = New System.Drawing.Size(78, 16)
        Me.LblGSTRegNo.TabIndex = 50
        Me.LblGSTRegNo.Text = "GST Reg No.:"
        '
        'LblDesignation
        '
        Me.LblDesignation.Location = New System.Drawing.Point(580, 136)
        Me.LblDesignation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblDesignation.Name = "LblDesignation"
        Me.LblDesignation.Size = New System.Drawing.Size(71, 16)
        Me.LblDesignation.TabIndex = 55
        Me.LblDesignation.Text = "Designation:"
        '
        'LblContactPerson
        '
        Me.LblContactPerson.Location = New System.Drawing.Point(703, 45)
        Me.LblContactPerson.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblContactPerson.Name = "LblContactPerson"
        Me.LblContactPerson.Size = New System.Drawing.Size(95, 16)
        Me.LblContactPerson.TabIndex = 54
        Me.LblContactPerson.Text = "Preferred name:"
        '
        'cmbLeader
        '
        Me.cmbLeader.Location = New System.Drawing.Point(212, 271)
        Me.cmbLeader.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
    End Sub
End Class
