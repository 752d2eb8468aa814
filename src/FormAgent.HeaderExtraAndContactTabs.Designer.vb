Partial Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAgent))
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        '
        'cmbLeader
        '
        Me.cmbLeader.Name = "cmbLeader"
        Me.cmbLeader.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLeader.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLeader.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLeader.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbLeader.Properties.MaxLength = 20
        Me.cmbLeader.Size = New System.Drawing.Size(124, 22)
        Me.cmbLeader.TabIndex = 135
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbLeader, ConditionValidationRule14)
        '
        'txtIndTINNo
        '
        Me.txtIndTINNo.Location = New System.Drawing.Point(212, 447)
        Me.txtIndTINNo.Name = "txtIndTINNo"
        Me.txtIndTINNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtIndTINNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtIndTINNo.Size = New System.Drawing.Size(175, 22)
        Me.txtIndTINNo.TabIndex = 137
        '
        'txtCompTINNo
        '
        Me.txtCompTINNo.Location = New System.Drawing.Point(212, 474)
        Me.txtCompTINNo.Name = "txtCompTINNo"
        Me.txtCompTINNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCompTINNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCompTINNo.Size = New System.Drawing.Size(175, 22)
        Me.txtCompTINNo.TabIndex = 138
        '
        'CmbRecruiter
        '
        Me.CmbRecruiter.Location = New System.Drawing.Point(212, 559)
        Me.CmbRecruiter.Name = "CmbRecruiter"
        Me.CmbRecruiter.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbRecruiter.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRecruiter.Size = New System.Drawing.Size(175, 22)
        Me.CmbRecruiter.TabIndex = 19
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(1085, 67)
        Me.PcHeader.TabIndex = 12
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 0)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(90, 67)
        Me.PicHeader.TabIndex = 6
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 13)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(158, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent/Referral SDF"
        '
        'dvpData
        '
        Me.dvpData.ValidationMode = CType(2, DevExpress.XtraEditors.DXErrorProvider.ValidationMode)
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(198, 303)
        Me.TxtAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAddress.Properties.MaxLength = 250
        Me.TxtAddress.Size = New System.Drawing.Size(644, 22)
        Me.TxtAddress.TabIndex = 25
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtAddress, ConditionValidationRule11)
        '
        'TxtMailAddress
        '
        Me.TxtMailAddress.Location = New System.Drawing.Point(198, 451)
        Me.TxtMailAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMailAddress.Name = "TxtMailAddress"
        Me.TxtMailAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMailAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailAddress.Properties.MaxLength = 250
        Me.TxtMailAddress.Size = New System.Drawing.Size(644, 22)
        Me.TxtMailAddress.TabIndex = 54
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtMailAddress, ConditionValidationRule12)
        '
        'dtDOB
        '
        Me.dtDOB.EditValue = Nothing
        Me.dtDOB.Location = New System.Drawing.Point(198, 13)
        Me.dtDOB.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.dtDOB.Name = "dtDOB"
        Me.dtDOB.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtDOB.Properties.Appearance.Options.UseBackColor = True
        Me.dtDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDOB.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtDOB.Size = New System.Drawing.Size(124, 22)
        Me.dtDOB.TabIndex = 75
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtDOB, ConditionValidationRule13)
        '
        'cmbRace
        '
        Me.cmbRace.Location = New System.Drawing.Point(198, 42)
        Me.cmbRace.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cmbRace.Name = "cmbRace"
        Me.cmbRace.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRace.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRace.Properties.Items.AddRange(New Object() {"M - Malay", "C - Chinese", "I - Indian", "O - Others"})
        Me.cmbRace.Size = New System.Drawing.Size(106, 22)
        Me.cmbRace.TabIndex = 76
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbRace, ConditionValidationRule15)
        '
        'cmbSex
        '
        Me.cmbSex.Location = New System.Drawing.Point(198, 97)
        Me.cmbSex.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSex.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSex.Properties.Items.AddRange(New Object() {"M", "F"})
        Me.cmbSex.Size = New System.Drawing.Size(68, 22)
        Me.cmbSex.TabIndex = 77
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbSex, ConditionValidationRule16)
        '
        'TxtEmpBusAdd
        '
        Me.TxtEmpBusAdd.Location = New System.Drawing.Point(198, 159)
        Me.TxtEmpBusAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmpBusAdd.Name = "TxtEmpBusAdd"
        Me.TxtEmpBusAdd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmpBusAdd.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmpBusAdd.Properties.MaxLength = 250
        Me.TxtEmpBusAdd.Size = New System.Drawing.Size(644, 22)
        Me.TxtEmpBusAdd.TabIndex = 67
        '
        'TxtEmpContact
        '
        Me.TxtEmpContact.Location = New System.Drawing.Point(198, 272)
        Me.TxtEmpContact.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmpContact.Name = "TxtEmpContact"
        Me.TxtEmpContact.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmpContact.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmpContact.Properties.MaxLength = 64
        Me.TxtEmpContact.Size = New System.Drawing.Size(124, 22)
        Me.TxtEmpContact.TabIndex = 72
        '
        'TxtEmployerName
        '
        Me.TxtEmployerName.Location = New System.Drawing.Point(198, 127)
        Me.TxtEmployerName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmployerName.Name = "TxtEmployerName"
        Me.TxtEmployerName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmployerName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmployerName.Properties.MaxLength = 100
        Me.TxtEmployerName.Size = New System.Drawing.Size(250, 22)
        Me.TxtEmployerName.TabIndex = 73
        '
        'TxtAddress2
        '
        Me.TxtAddress2.Location = New System.Drawing.Point(198, 333)
        Me.TxtAddress2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtAddress2.Name = "TxtAddress2"
        Me.TxtAddress2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtAddress2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAddress2.Properties.MaxLength = 250
        Me.TxtAddress2.Size = New System.Drawing.Size(644, 22)
        Me.TxtAddress2.TabIndex = 68
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 67)
        Me.XtraTabControl1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1085, 686)
        Me.XtraTabControl1.TabIndex = 127
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4, Me.XtraTabPage8, Me.XtraTabPage3, Me.XtraTabPage5, Me.XtraTabPage2, Me.XtraTabPage6, Me.XtraTabPage7})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.gcAgentDetails)
        Me.XtraTabPage1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1083, 654)
        Me.XtraTabPage1.Text = "Details"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.gcAgentExtraDetails)
        Me.XtraTabPage4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1083, 658)
        Me.XtraTabPage4.Text = "Extra Details"
        '
        'gcAgentExtraDetails
        '
        Me.gcAgentExtraDetails.Controls.Add(Me.PanelControl4)
        Me.gcAgentExtraDetails.Location = New System.Drawing.Point(0, 1)
        Me.gcAgentExtraDetails.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.gcAgentExtraDetails.Name = "gcAgentExtraDetails"
        Me.gcAgentExtraDetails.Size = New System.Drawing.Size(1081, 653)
        Me.gcAgentExtraDetails.TabIndex = 0
        Me.gcAgentExtraDetails.Text = "Agent/Referral Extra Details"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.CmbMailAddress5)
        Me.PanelControl4.Controls.Add(Me.CmbMailAddress4)
        Me.PanelControl4.Controls.Add(Me.CmbMailAddress3)
        Me.PanelControl4.Controls.Add(Me.CmbAddress5)
        Me.PanelControl4.Controls.Add(Me.CmbAddress4)
        Me.PanelControl4.Controls.Add(Me.CmbAddress3)
        Me.PanelControl4.Controls.Add(Me.TxtEmpBusAdd4)
        Me.PanelControl4.Controls.Add(Me.TxtEmpBusAdd3)
        Me.PanelControl4.Controls.Add(Me.TxtEmpBusAdd2)
        Me.PanelControl4.Controls.Add(Me.LblEmployerBusAddress4)
        Me.PanelControl4.Controls.Add(Me.LblEmployerBusAddress3)
        Me.PanelControl4.Controls.Add(Me.LblEmployerBusAddress2)
        Me.PanelControl4.Controls.Add(Me.TxtMailAddress2)
        Me.PanelControl4.Controls.Add(Me.LblMailAddress5)
        Me.PanelControl4.Controls.Add(Me.LblMailAddress4)
        Me.PanelControl4.Controls.Add(Me.LblMailAddress3)
        Me.PanelControl4.Controls.Add(Me.LblMailAddress2)
        Me.PanelControl4.Controls.Add(Me.cmbSex)
        Me.PanelControl4.Controls.Add(Me.cmbRace)
        Me.PanelControl4.Controls.Add(Me.dtDOB)
        Me.PanelControl4.Controls.Add(Me.ChkBumi)
        Me.PanelControl4.Controls.Add(Me.TxtEmployerName)
        Me.PanelControl4.Controls.Add(Me.TxtEmpContact)
        Me.PanelControl4.Controls.Add(Me.TxtAddress2)
        Me.PanelControl4.Controls.Add(Me.TxtEmpBusAdd)
        Me.PanelControl4.Controls.Add(Me.LblSex)
        Me.PanelControl4.Controls.Add(Me.LblBumi)
        Me.PanelControl4.Controls.Add(Me.LblRace)
        Me.PanelControl4.Controls.Add(Me.LblDOB)
        Me.PanelControl4.Controls.Add(Me.LblEmployerContact)
        Me.PanelControl4.Controls.Add(Me.LblEmployerBusAddress)
        Me.PanelControl4.Controls.Add(Me.LblEmployerName)
        Me.PanelControl4.Controls.Add(Me.LblAddress5)
        Me.PanelControl4.Controls.Add(Me.LblAddress4)
        Me.PanelControl4.Controls.Add(Me.LblAddress3)
        Me.PanelControl4.Controls.Add(Me.LblAddress2)
        Me.PanelControl4.Controls.Add(Me.ChkMailAddress)
        Me.PanelControl4.Controls.Add(Me.TxtMailAddress)
        Me.PanelControl4.Controls.Add(Me.LblMailAddress)
        Me.PanelControl4.Controls.Add(Me.TxtAddress)
        Me.PanelControl4.Controls.Add(Me.LblAddress)
        Me.PanelControl4.Location = New System.Drawing.Point(0, 31)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1084, 625)
        Me.PanelControl4.TabIndex = 0
        '
        'CmbMailAddress5
        '
        Me.CmbMailAddress5.Location = New System.Drawing.Point(198, 509)
        Me.CmbMailAddress5.Name = "CmbMailAddress5"
        Me.CmbMailAddress5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbMailAddress5.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailAddress5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CmbMailAddress5.Properties.DropDownRows = 8
        CmbMailAddress5.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        CmbMailAddress5.Properties.HotTrackItems = False
        CmbMailAddress5.Properties.NullText = ""
        CmbMailAddress5.Properties.PopupWidth = 408
        CmbMailAddress5.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        CmbMailAddress5.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        CmbMailAddress5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailAddress5.Size = New System.Drawing.Size(175, 22)
        Me.CmbMailAddress5.TabIndex = 97
        '
        'CmbMailAddress4
        '
        Me.CmbMailAddress4.Location = New System.Drawing.Point(198, 539)
        Me.CmbMailAddress4.Name = "CmbMailAddress4"
        Me.CmbMailAddress4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbMailAddress4.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailAddress4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CmbMailAddress4.Properties.DropDownRows = 8
        CmbMailAddress4.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        CmbMailAddress4.Properties.HotTrackItems = False
        CmbMailAddress4.Properties.NullText = ""
        CmbMailAddress4.Properties.PopupWidth = 408
        CmbMailAddress4.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        CmbMailAddress4.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        CmbMailAddress4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailAddress4.Size = New System.Drawing.Size(175, 22)
        Me.CmbMailAddress4.TabIndex = 96
        '
        'CmbMailAddress3
        '
        Me.CmbMailAddress3.Location = New System.Drawing.Point(198, 568)
        Me.CmbMailAddress3.Name = "CmbMailAddress3"
        Me.CmbMailAddress3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbMailAddress3.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMailAddress3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CmbMailAddress3.Properties.DropDownRows = 8
        CmbMailAddress3.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        CmbMailAddress3.Properties.HotTrackItems = False
        CmbMailAddress3.Properties.NullText = ""
        CmbMailAddress3.Properties.PopupWidth = 408
        CmbMailAddress3.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        CmbMailAddress3.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        CmbMailAddress3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMailAddress3.Size = New System.Drawing.Size(175, 22)
        Me.CmbMailAddress3.TabIndex = 95
        '
        'CmbAddress5
        '
        Me.CmbAddress5.Location = New System.Drawing.Point(198, 360)
        Me.CmbAddress5.Name = "CmbAddress5"
        Me.CmbAddress5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbAddress5.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAddress5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CmbAddress5.Properties.DropDownRows = 8
        CmbAddress5.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        CmbAddress5.Properties.HotTrackItems = False
        CmbAddress5.Properties.NullText = ""
        CmbAddress5.Properties.PopupWidth = 408
        CmbAddress5.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        CmbAddress5.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        CmbAddress5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAddress5.Size = New System.Drawing.Size(175, 22)
        Me.CmbAddress5.TabIndex = 94
        '
        'CmbAddress4
        '
        Me.CmbAddress4.Location = New System.Drawing.Point(198, 390)
        Me.CmbAddress4.Name = "CmbAddress4"
        Me.CmbAddress4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbAddress4.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAddress4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CmbAddress4.Properties.DropDownRows = 8
        CmbAddress4.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        CmbAddress4.Properties.HotTrackItems = False
        CmbAddress4.Properties.NullText = ""
        CmbAddress4.Properties.PopupWidth = 408
        CmbAddress4.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        CmbAddress4.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        CmbAddress4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAddress4.Size = New System.Drawing.Size(175, 22)
        Me.CmbAddress4.TabIndex = 93
        '
        'CmbAddress3
        '
        Me.CmbAddress3.Location = New System.Drawing.Point(198, 422)
        Me.CmbAddress3.Name = "CmbAddress3"
        Me.CmbAddress3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbAddress3.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAddress3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CmbAddress3.Properties.DropDownRows = 8
        CmbAddress3.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        CmbAddress3.Properties.HotTrackItems = False
        CmbAddress3.Properties.NullText = ""
        CmbAddress3.Properties.PopupWidth = 408
        CmbAddress3.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        CmbAddress3.Properties.ShowDropDown = CType(0, DevExpress.XtraEditors.Controls.ShowDropDown)
        CmbAddress3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAddress3.Size = New System.Drawing.Size(175, 22)
        Me.CmbAddress3.TabIndex = 92
        '
        'TxtEmpBusAdd4
        '
        Me.TxtEmpBusAdd4.Location = New System.Drawing.Point(198, 241)
        Me.TxtEmpBusAdd4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmpBusAdd4.Name = "TxtEmpBusAdd4"
        Me.TxtEmpBusAdd4.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmpBusAdd4.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmpBusAdd4.Properties.MaxLength = 250
        Me.TxtEmpBusAdd4.Size = New System.Drawing.Size(644, 22)
        Me.TxtEmpBusAdd4.TabIndex = 91
        '
        'TxtEmpBusAdd3
        '
        Me.TxtEmpBusAdd3.Location = New System.Drawing.Point(198, 213)
        Me.TxtEmpBusAdd3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmpBusAdd3.Name = "TxtEmpBusAdd3"
        Me.TxtEmpBusAdd3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmpBusAdd3.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmpBusAdd3.Properties.MaxLength = 250
        Me.TxtEmpBusAdd3.Size = New System.Drawing.Size(644, 22)
        Me.TxtEmpBusAdd3.TabIndex = 90
        '
        'TxtEmpBusAdd2
        '
        Me.TxtEmpBusAdd2.Location = New System.Drawing.Point(198, 186)
        Me.TxtEmpBusAdd2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtEmpBusAdd2.Name = "TxtEmpBusAdd2"
        Me.TxtEmpBusAdd2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmpBusAdd2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmpBusAdd2.Properties.MaxLength = 250
        Me.TxtEmpBusAdd2.Size = New System.Drawing.Size(644, 22)
        Me.TxtEmpBusAdd2.TabIndex = 89
        '
        'LblEmployerBusAddress4
        '
        Me.LblEmployerBusAddress4.Location = New System.Drawing.Point(40, 241)
        Me.LblEmployerBusAddress4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerBusAddress4.Name = "LblEmployerBusAddress4"
        Me.LblEmployerBusAddress4.Size = New System.Drawing.Size(149, 16)
        Me.LblEmployerBusAddress4.TabIndex = 88
        Me.LblEmployerBusAddress4.Text = "Office/Practice Address 4:"
        '
        'LblEmployerBusAddress3
        '
        Me.LblEmployerBusAddress3.Location = New System.Drawing.Point(40, 214)
        Me.LblEmployerBusAddress3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerBusAddress3.Name = "LblEmployerBusAddress3"
        Me.LblEmployerBusAddress3.Size = New System.Drawing.Size(149, 16)
        Me.LblEmployerBusAddress3.TabIndex = 87
        Me.LblEmployerBusAddress3.Text = "Office/Practice Address 3:"
        '
        'LblEmployerBusAddress2
        '
        Me.LblEmployerBusAddress2.Location = New System.Drawing.Point(40, 189)
        Me.LblEmployerBusAddress2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerBusAddress2.Name = "LblEmployerBusAddress2"
        Me.LblEmployerBusAddress2.Size = New System.Drawing.Size(149, 16)
        Me.LblEmployerBusAddress2.TabIndex = 86
        Me.LblEmployerBusAddress2.Text = "Office/Practice Address 2:"
        '
        'TxtMailAddress2
        '
        Me.TxtMailAddress2.Location = New System.Drawing.Point(198, 480)
        Me.TxtMailAddress2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtMailAddress2.Name = "TxtMailAddress2"
        Me.TxtMailAddress2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtMailAddress2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMailAddress2.Properties.MaxLength = 250
        Me.TxtMailAddress2.Size = New System.Drawing.Size(644, 22)
        Me.TxtMailAddress2.TabIndex = 82
        '
        'LblMailAddress5
        '
        Me.LblMailAddress5.Location = New System.Drawing.Point(40, 513)
        Me.LblMailAddress5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailAddress5.Name = "LblMailAddress5"
        Me.LblMailAddress5.Size = New System.Drawing.Size(106, 16)
        Me.LblMailAddress5.TabIndex = 81
        Me.LblMailAddress5.Text = "Mailing Address 5:"
        '
        'LblMailAddress4
        '
        Me.LblMailAddress4.Location = New System.Drawing.Point(40, 543)
        Me.LblMailAddress4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailAddress4.Name = "LblMailAddress4"
        Me.LblMailAddress4.Size = New System.Drawing.Size(106, 16)
        Me.LblMailAddress4.TabIndex = 80
        Me.LblMailAddress4.Text = "Mailing Address 4:"
        '
        'LblMailAddress3
        '
        Me.LblMailAddress3.Location = New System.Drawing.Point(40, 571)
        Me.LblMailAddress3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailAddress3.Name = "LblMailAddress3"
        Me.LblMailAddress3.Size = New System.Drawing.Size(106, 16)
        Me.LblMailAddress3.TabIndex = 79
        Me.LblMailAddress3.Text = "Mailing Address 3:"
        '
        'LblMailAddress2
        '
        Me.LblMailAddress2.Location = New System.Drawing.Point(40, 483)
        Me.LblMailAddress2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailAddress2.Name = "LblMailAddress2"
        Me.LblMailAddress2.Size = New System.Drawing.Size(106, 16)
        Me.LblMailAddress2.TabIndex = 78
        Me.LblMailAddress2.Text = "Mailing Address 2:"
        '
        'ChkBumi
        '
        Me.ChkBumi.Location = New System.Drawing.Point(198, 69)
        Me.ChkBumi.Name = "ChkBumi"
        Me.ChkBumi.Properties.Caption = "Bumi"
        Me.ChkBumi.Size = New System.Drawing.Size(128, 21)
        Me.ChkBumi.TabIndex = 74
        '
        'LblSex
        '
        Me.LblSex.Location = New System.Drawing.Point(40, 102)
        Me.LblSex.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblSex.Name = "LblSex"
        Me.LblSex.Size = New System.Drawing.Size(26, 16)
        Me.LblSex.TabIndex = 66
        Me.LblSex.Text = "Sex:"
        '
        'LblBumi
        '
        Me.LblBumi.Location = New System.Drawing.Point(40, 74)
        Me.LblBumi.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblBumi.Name = "LblBumi"
        Me.LblBumi.Size = New System.Drawing.Size(33, 16)
        Me.LblBumi.TabIndex = 65
        Me.LblBumi.Text = "Bumi:"
        '
        'LblRace
        '
        Me.LblRace.Location = New System.Drawing.Point(40, 45)
        Me.LblRace.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblRace.Name = "LblRace"
        Me.LblRace.Size = New System.Drawing.Size(33, 16)
        Me.LblRace.TabIndex = 64
        Me.LblRace.Text = "Race:"
        '
        'LblDOB
        '
        Me.LblDOB.Location = New System.Drawing.Point(40, 15)
        Me.LblDOB.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblDOB.Name = "LblDOB"
        Me.LblDOB.Size = New System.Drawing.Size(29, 16)
        Me.LblDOB.TabIndex = 63
        Me.LblDOB.Text = "DOB:"
        '
        'LblEmployerContact
        '
        Me.LblEmployerContact.Location = New System.Drawing.Point(40, 266)
        Me.LblEmployerContact.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerContact.Name = "LblEmployerContact"
        Me.LblEmployerContact.Size = New System.Drawing.Size(130, 32)
        Me.LblEmployerContact.TabIndex = 62
        Me.LblEmployerContact.Text = "Office/Practice Contact " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(include extn):"
        '
        'LblEmployerBusAddress
        '
        Me.LblEmployerBusAddress.Location = New System.Drawing.Point(40, 161)
        Me.LblEmployerBusAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerBusAddress.Name = "LblEmployerBusAddress"
        Me.LblEmployerBusAddress.Size = New System.Drawing.Size(138, 16)
        Me.LblEmployerBusAddress.TabIndex = 61
        Me.LblEmployerBusAddress.Text = "Office/Practice Address:"
        '
        'LblEmployerName
        '
        Me.LblEmployerName.Location = New System.Drawing.Point(40, 133)
        Me.LblEmployerName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEmployerName.Name = "LblEmployerName"
        Me.LblEmployerName.Size = New System.Drawing.Size(95, 16)
        Me.LblEmployerName.TabIndex = 60
        Me.LblEmployerName.Text = "Employer Name:"
        '
        'LblAddress5
        '
        Me.LblAddress5.Location = New System.Drawing.Point(40, 365)
        Me.LblAddress5.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAddress5.Name = "LblAddress5"
        Me.LblAddress5.Size = New System.Drawing.Size(58, 16)
        Me.LblAddress5.TabIndex = 59
        Me.LblAddress5.Text = "Address5:"
        '
        'LblAddress4
        '
        Me.LblAddress4.Location = New System.Drawing.Point(40, 394)
        Me.LblAddress4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAddress4.Name = "LblAddress4"
        Me.LblAddress4.Size = New System.Drawing.Size(58, 16)
        Me.LblAddress4.TabIndex = 58
        Me.LblAddress4.Text = "Address4:"
        '
        'LblAddress3
        '
        Me.LblAddress3.Location = New System.Drawing.Point(40, 424)
        Me.LblAddress3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAddress3.Name = "LblAddress3"
        Me.LblAddress3.Size = New System.Drawing.Size(58, 16)
        Me.LblAddress3.TabIndex = 57
        Me.LblAddress3.Text = "Address3:"
        '
        'LblAddress2
        '
        Me.LblAddress2.Location = New System.Drawing.Point(40, 335)
        Me.LblAddress2.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAddress2.Name = "LblAddress2"
        Me.LblAddress2.Size = New System.Drawing.Size(58, 16)
        Me.LblAddress2.TabIndex = 56
        Me.LblAddress2.Text = "Address2:"
        '
        'ChkMailAddress
        '
        Me.ChkMailAddress.Location = New System.Drawing.Point(856, 451)
        Me.ChkMailAddress.Name = "ChkMailAddress"
        Me.ChkMailAddress.Properties.Caption = "Same as Residential Address"
        Me.ChkMailAddress.Size = New System.Drawing.Size(199, 21)
        Me.ChkMailAddress.TabIndex = 55
        '
        'LblMailAddress
        '
        Me.LblMailAddress.Location = New System.Drawing.Point(40, 453)
        Me.LblMailAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblMailAddress.Name = "LblMailAddress"
        Me.LblMailAddress.Size = New System.Drawing.Size(95, 16)
        Me.LblMailAddress.TabIndex = 53
        Me.LblMailAddress.Text = "Mailing Address:"
        '
        'LblAddress
        '
        Me.LblAddress.Location = New System.Drawing.Point(40, 305)
        Me.LblAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(117, 16)
        Me.LblAddress.TabIndex = 24
        Me.LblAddress.Text = "Residential Address:"
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.gcContactPersonDetails)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(1083, 653)
        Me.XtraTabPage8.Text = "Contact Person Details"
        '
        'gcContactPersonDetails
        '
        Me.gcContactPersonDetails.Controls.Add(Me.TxtSecEmail)
        Me.gcContactPersonDetails.Controls.Add(Me.LblSecEmail)
        Me.gcContactPersonDetails.Controls.Add(Me.TxtSecMobile)
        Me.gcContactPersonDetails.Controls.Add(Me.TxtSecTel)
        Me.gcContactPersonDetails.Controls.Add(Me.TxtSecIC)
        Me.gcContactPersonDetails.Controls.Add(Me.TxtSecDesignation)
        Me.gcContactPersonDetails.Controls.Add(Me.TxtSecConPerson)
        Me.gcContactPersonDetails.Controls.Add(Me.LblSecMobile)
        Me.gcContactPersonDetails.Controls.Add(Me.LblSecTel)
        Me.gcContactPersonDetails.Controls.Add(Me.LblSecICNo)
        Me.gcContactPersonDetails.Controls.Add(Me.LblSecDesignation)
        Me.gcContactPersonDetails.Controls.Add(Me.LblSecContactPerson)
        Me.gcContactPersonDetails.Location = New System.Drawing.Point(-2, 3)
        Me.gcContactPersonDetails.Name = "gcContactPersonDetails"
        Me.gcContactPersonDetails.Size = New System.Drawing.Size(1081, 650)
        Me.gcContactPersonDetails.TabIndex = 0
        Me.gcContactPersonDetails.Text = "Contact Person Details"
        '
        'TxtSecEmail
        '
        Me.TxtSecEmail.Location = New System.Drawing.Point(194, 202)
        Me.TxtSecEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtSecEmail.Name = "TxtSecEmail"
        Me.TxtSecEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSecEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSecEmail.Properties.MaxLength = 50
        Me.TxtSecEmail.Size = New System.Drawing.Size(124, 22)
        Me.TxtSecEmail.TabIndex = 71
        '
        'LblSecEmail
        '
        Me.LblSecEmail.Location = New System.Drawing.Point(40, 200)
        Me.LblSecEmail.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblSecEmail.Name = "LblSecEmail"
        Me.LblSecEmail.Size = New System.Drawing.Size(36, 16)
        Me.LblSecEmail.TabIndex = 72
        Me.LblSecEmail.Text = "Email:"
        '
        'TxtSecMobile
        '
        Me.TxtSecMobile.Location = New System.Drawing.Point(194, 170)
        Me.TxtSecMobile.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtSecMobile.Name = "TxtSecMobile"
        Me.TxtSecMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSecMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSecMobile.Properties.MaxLength = 64
        Me.TxtSecMobile.Size = New System.Drawing.Size(124, 22)
        Me.TxtSecMobile.TabIndex = 65
        '
        'TxtSecTel
        '
        Me.TxtSecTel.Location = New System.Drawing.Point(194, 141)
        Me.TxtSecTel.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtSecTel.Name = "TxtSecTel"
        Me.TxtSecTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSecTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSecTel.Properties.MaxLength = 64
        Me.TxtSecTel.Size = New System.Drawing.Size(124, 22)
        Me.TxtSecTel.TabIndex = 64
        '
        'TxtSecIC
        '
        Me.TxtSecIC.Location = New System.Drawing.Point(194, 112)
        Me.TxtSecIC.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtSecIC.Name = "TxtSecIC"
        Me.TxtSecIC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSecIC.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSecIC.Properties.MaxLength = 15
        Me.TxtSecIC.Size = New System.Drawing.Size(250, 22)
        Me.TxtSecIC.TabIndex = 63
        '
        'TxtSecDesignation
        '
        Me.TxtSecDesignation.Location = New System.Drawing.Point(194, 83)
        Me.TxtSecDesignation.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtSecDesignation.Name = "TxtSecDesignation"
        Me.TxtSecDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSecDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSecDesignation.Properties.MaxLength = 100
    End Sub
End Class
