Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        ' GcprReason
        '
        Me.GcprReason.ColumnEdit = Me.cmbReasonCPLookup
        Me.GcprReason.FieldName = "Reason"
        Me.GcprReason.MinWidth = 24
        Me.GcprReason.Name = "GcprReason"
        Me.GcprReason.Visible = True
        Me.GcprReason.VisibleIndex = 4
        Me.GcprReason.Width = 94
        '
        'cmbReasonCPLookup
        '
        Me.cmbReasonCPLookup.AutoHeight = False
        Me.cmbReasonCPLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReasonCPLookup.Name = "cmbReasonCPLookup"
        '
        'GcprReasonDetails
        '
        Me.GcprReasonDetails.Caption = "ReasonDetails"
        Me.GcprReasonDetails.FieldName = "ReasonDetails"
        Me.GcprReasonDetails.MinWidth = 24
        Me.GcprReasonDetails.Name = "GcprReasonDetails"
        Me.GcprReasonDetails.Visible = True
        Me.GcprReasonDetails.VisibleIndex = 5
        Me.GcprReasonDetails.Width = 94
        '
        'CmbTaxDeclareCorporate
        '
        Me.CmbTaxDeclareCorporate.Location = New System.Drawing.Point(294, 30)
        Me.CmbTaxDeclareCorporate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbTaxDeclareCorporate.Name = "CmbTaxDeclareCorporate"
        Me.CmbTaxDeclareCorporate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbTaxDeclareCorporate.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclareCorporate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclareCorporate.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclareCorporate.Size = New System.Drawing.Size(847, 22)
        Me.CmbTaxDeclareCorporate.TabIndex = 11
        '
        'GroupControlCorpMainDetails
        '
        Me.GroupControlCorpMainDetails.Controls.Add(Me.TxtCorpTEmail)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.TxtCorpTMobile)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.LblCorpTContactPerson)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.LblCorpTDesignation)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.LblCorpTICNumber)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.LblCorpTTel)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.LblCorpTMobile)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.LblCorpTEmail)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.TxtCorpTTel)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.TxtCorpTICNumber)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.TxtCorpTDesignation)
        Me.GroupControlCorpMainDetails.Controls.Add(Me.TxtCorpTContactPerson)
        Me.GroupControlCorpMainDetails.Location = New System.Drawing.Point(0, 257)
        Me.GroupControlCorpMainDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlCorpMainDetails.Name = "GroupControlCorpMainDetails"
        Me.GroupControlCorpMainDetails.Size = New System.Drawing.Size(689, 213)
        Me.GroupControlCorpMainDetails.TabIndex = 129
        Me.GroupControlCorpMainDetails.Text = "GroupControlCorpMainDetails"
        '
        'TxtCorpTEmail
        '
        Me.TxtCorpTEmail.Location = New System.Drawing.Point(223, 172)
        Me.TxtCorpTEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorpTEmail.Name = "TxtCorpTEmail"
        Me.TxtCorpTEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorpTEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorpTEmail.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorpTEmail.TabIndex = 143
        '
        'TxtCorpTMobile
        '
        Me.TxtCorpTMobile.Location = New System.Drawing.Point(223, 142)
        Me.TxtCorpTMobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorpTMobile.Name = "TxtCorpTMobile"
        Me.TxtCorpTMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorpTMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorpTMobile.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorpTMobile.TabIndex = 142
        '
        'LblCorpTContactPerson
        '
        Me.LblCorpTContactPerson.Location = New System.Drawing.Point(8, 33)
        Me.LblCorpTContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpTContactPerson.Name = "LblCorpTContactPerson"
        Me.LblCorpTContactPerson.Size = New System.Drawing.Size(133, 16)
        Me.LblCorpTContactPerson.TabIndex = 136
        Me.LblCorpTContactPerson.Text = "LblCorpTContactPerson"
        '
        'LblCorpTDesignation
        '
        Me.LblCorpTDesignation.Location = New System.Drawing.Point(8, 63)
        Me.LblCorpTDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpTDesignation.Name = "LblCorpTDesignation"
        Me.LblCorpTDesignation.Size = New System.Drawing.Size(117, 16)
        Me.LblCorpTDesignation.TabIndex = 137
        Me.LblCorpTDesignation.Text = "LblCorpTDesignation"
        '
        'LblCorpTICNumber
        '
        Me.LblCorpTICNumber.Location = New System.Drawing.Point(8, 90)
        Me.LblCorpTICNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpTICNumber.Name = "LblCorpTICNumber"
        Me.LblCorpTICNumber.Size = New System.Drawing.Size(108, 16)
        Me.LblCorpTICNumber.TabIndex = 138
        Me.LblCorpTICNumber.Text = "LblCorpTICNumber"
        '
        'LblCorpTTel
        '
        Me.LblCorpTTel.Location = New System.Drawing.Point(8, 118)
        Me.LblCorpTTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpTTel.Name = "LblCorpTTel"
        Me.LblCorpTTel.Size = New System.Drawing.Size(69, 16)
        Me.LblCorpTTel.TabIndex = 139
        Me.LblCorpTTel.Text = "LblCorpTTel"
        '
        'LblCorpTMobile
        '
        Me.LblCorpTMobile.Location = New System.Drawing.Point(8, 145)
        Me.LblCorpTMobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpTMobile.Name = "LblCorpTMobile"
        Me.LblCorpTMobile.Size = New System.Drawing.Size(88, 16)
        Me.LblCorpTMobile.TabIndex = 140
        Me.LblCorpTMobile.Text = "LblCorpTMobile"
        '
        'LblCorpTEmail
        '
        Me.LblCorpTEmail.Location = New System.Drawing.Point(8, 175)
        Me.LblCorpTEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCorpTEmail.Name = "LblCorpTEmail"
        Me.LblCorpTEmail.Size = New System.Drawing.Size(82, 16)
        Me.LblCorpTEmail.TabIndex = 141
        Me.LblCorpTEmail.Text = "LblCorpTEmail"
        '
        'TxtCorpTTel
        '
        Me.TxtCorpTTel.Location = New System.Drawing.Point(223, 115)
        Me.TxtCorpTTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorpTTel.Name = "TxtCorpTTel"
        Me.TxtCorpTTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorpTTel.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorpTTel.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorpTTel.TabIndex = 135
        '
        'TxtCorpTICNumber
        '
        Me.TxtCorpTICNumber.Location = New System.Drawing.Point(223, 87)
        Me.TxtCorpTICNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorpTICNumber.Name = "TxtCorpTICNumber"
        Me.TxtCorpTICNumber.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorpTICNumber.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorpTICNumber.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorpTICNumber.TabIndex = 134
        '
        'TxtCorpTDesignation
        '
        Me.TxtCorpTDesignation.Location = New System.Drawing.Point(223, 60)
        Me.TxtCorpTDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorpTDesignation.Name = "TxtCorpTDesignation"
        Me.TxtCorpTDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorpTDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorpTDesignation.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorpTDesignation.TabIndex = 133
        '
        'TxtCorpTContactPerson
        '
        Me.TxtCorpTContactPerson.Location = New System.Drawing.Point(223, 30)
        Me.TxtCorpTContactPerson.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCorpTContactPerson.Name = "TxtCorpTContactPerson"
        Me.TxtCorpTContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorpTContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorpTContactPerson.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorpTContactPerson.TabIndex = 132
        '
        'GroupControlCorporateAdd
        '
        Me.GroupControlCorporateAdd.Controls.Add(Me.CmbCorporateCity)
        Me.GroupControlCorporateAdd.Controls.Add(Me.CmbCorporateState)
        Me.GroupControlCorporateAdd.Controls.Add(Me.CmbCorporateCountry)
        Me.GroupControlCorporateAdd.Controls.Add(Me.TxtCorporatePostcode)
        Me.GroupControlCorporateAdd.Controls.Add(Me.TxtCorporateAddress)
        Me.GroupControlCorporateAdd.Controls.Add(Me.LblCorporateCity)
        Me.GroupControlCorporateAdd.Controls.Add(Me.LblCorporateState)
        Me.GroupControlCorporateAdd.Controls.Add(Me.LblCorporateCountry)
        Me.GroupControlCorporateAdd.Controls.Add(Me.LblCorporatePostcode)
        Me.GroupControlCorporateAdd.Controls.Add(Me.LblCorporateAddress)
        Me.GroupControlCorporateAdd.Location = New System.Drawing.Point(699, 53)
        Me.GroupControlCorporateAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlCorporateAdd.Name = "GroupControlCorporateAdd"
        Me.GroupControlCorporateAdd.Size = New System.Drawing.Size(706, 189)
        Me.GroupControlCorporateAdd.TabIndex = 126
        Me.GroupControlCorporateAdd.Text = "GroupControlCorporateAdd"
        '
        'CmbCorporateCity
        '
        Me.CmbCorporateCity.Location = New System.Drawing.Point(237, 142)
        Me.CmbCorporateCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorporateCity.Name = "CmbCorporateCity"
        Me.CmbCorporateCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbCorporateCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorporateCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorporateCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorporateCity.Properties.DropDownRows = 8
        Me.CmbCorporateCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorporateCity.Properties.HotTrackItems = False
        Me.CmbCorporateCity.Properties.NullText = ""
        Me.CmbCorporateCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCorporateCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCorporateCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorporateCity.Size = New System.Drawing.Size(278, 22)
        Me.CmbCorporateCity.TabIndex = 10
        '
        'CmbCorporateState
        '
        Me.CmbCorporateState.Location = New System.Drawing.Point(237, 115)
        Me.CmbCorporateState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorporateState.Name = "CmbCorporateState"
        Me.CmbCorporateState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbCorporateState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorporateState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorporateState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorporateState.Properties.DropDownRows = 8
        Me.CmbCorporateState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorporateState.Properties.HotTrackItems = False
        Me.CmbCorporateState.Properties.NullText = ""
        Me.CmbCorporateState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCorporateState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCorporateState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorporateState.Size = New System.Drawing.Size(278, 22)
        Me.CmbCorporateState.TabIndex = 9
        '
        'CmbCorporateCountry
        '
        Me.CmbCorporateCountry.Location = New System.Drawing.Point(237, 88)
        Me.CmbCorporateCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorporateCountry.Name = "CmbCorporateCountry"
        Me.CmbCorporateCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorporateCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorporateCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorporateCountry.Properties.DropDownRows = 8
        Me.CmbCorporateCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorporateCountry.Properties.HotTrackItems = False
        Me.CmbCorporateCountry.Properties.NullText = ""
        Me.CmbCorporateCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCorporateCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCorporateCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorporateCountry.Size = New System.Drawing.Size(278, 22)
        Me.CmbCorporateCountry.TabIndex = 8
        '
        'TxtCorporatePostcode
        '
        Me.TxtCorporatePostcode.Location = New System.Drawing.Point(237, 60)
        Me.TxtCorporatePostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtCorporatePostcode.Name = "TxtCorporatePostcode"
        Me.TxtCorporatePostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorporatePostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorporatePostcode.Size = New System.Drawing.Size(278, 22)
        Me.TxtCorporatePostcode.TabIndex = 7
        '
        'TxtCorporateAddress
        '
        Me.TxtCorporateAddress.Location = New System.Drawing.Point(237, 33)
        Me.TxtCorporateAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtCorporateAddress.Name = "TxtCorporateAddress"
        Me.TxtCorporateAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorporateAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorporateAddress.Size = New System.Drawing.Size(278, 22)
        Me.TxtCorporateAddress.TabIndex = 6
        '
        'LblCorporateCity
        '
        Me.LblCorporateCity.Location = New System.Drawing.Point(17, 145)
        Me.LblCorporateCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateCity.Name = "LblCorporateCity"
        Me.LblCorporateCity.Size = New System.Drawing.Size(94, 16)
        Me.LblCorporateCity.TabIndex = 4
        Me.LblCorporateCity.Text = "LblCorporateCity"
        '
        'LblCorporateState
        '
        Me.LblCorporateState.Location = New System.Drawing.Point(17, 118)
        Me.LblCorporateState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateState.Name = "LblCorporateState"
        Me.LblCorporateState.Size = New System.Drawing.Size(103, 16)
        Me.LblCorporateState.TabIndex = 3
        Me.LblCorporateState.Text = "LblCorporateState"
        '
        'LblCorporateCountry
        '
        Me.LblCorporateCountry.Location = New System.Drawing.Point(17, 91)
        Me.LblCorporateCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateCountry.Name = "LblCorporateCountry"
        Me.LblCorporateCountry.Size = New System.Drawing.Size(117, 16)
        Me.LblCorporateCountry.TabIndex = 2
        Me.LblCorporateCountry.Text = "LblCorporateCountry"
        '
        'LblCorporatePostcode
        '
        Me.LblCorporatePostcode.Location = New System.Drawing.Point(17, 63)
        Me.LblCorporatePostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporatePostcode.Name = "LblCorporatePostcode"
        Me.LblCorporatePostcode.Size = New System.Drawing.Size(124, 16)
        Me.LblCorporatePostcode.TabIndex = 1
        Me.LblCorporatePostcode.Text = "LblCorporatePostcode"
        '
        'LblCorporateAddress
        '
        Me.LblCorporateAddress.Location = New System.Drawing.Point(17, 36)
        Me.LblCorporateAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateAddress.Name = "LblCorporateAddress"
        Me.LblCorporateAddress.Size = New System.Drawing.Size(119, 16)
        Me.LblCorporateAddress.TabIndex = 0
        Me.LblCorporateAddress.Text = "LblCorporateAddress"
        '
        'GroupControlCorporateMailingAdd
        '
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.CmbCorporateMailCity)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.CmbCorporateMailState)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.CmbCorporateMailCountry)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.TxtCorporateMailPostcode)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.TxtCorporateMailAddress)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.LblCorporateMailCity)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.LblCorporateMailState)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.LblCorporateMailCountry)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.LblCorporateMailPostcode)
        Me.GroupControlCorporateMailingAdd.Controls.Add(Me.LblCorporateMailAddress)
        Me.GroupControlCorporateMailingAdd.Location = New System.Drawing.Point(0, 53)
        Me.GroupControlCorporateMailingAdd.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlCorporateMailingAdd.Name = "GroupControlCorporateMailingAdd"
        Me.GroupControlCorporateMailingAdd.Size = New System.Drawing.Size(689, 189)
        Me.GroupControlCorporateMailingAdd.TabIndex = 127
        Me.GroupControlCorporateMailingAdd.Text = "GroupControlCorporateMailingAdd"
        '
        'CmbCorporateMailCity
        '
        Me.CmbCorporateMailCity.Location = New System.Drawing.Point(223, 146)
        Me.CmbCorporateMailCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorporateMailCity.Name = "CmbCorporateMailCity"
        Me.CmbCorporateMailCity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbCorporateMailCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorporateMailCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorporateMailCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorporateMailCity.Properties.DropDownRows = 8
        Me.CmbCorporateMailCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorporateMailCity.Properties.HotTrackItems = False
        Me.CmbCorporateMailCity.Properties.NullText = ""
        Me.CmbCorporateMailCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCorporateMailCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCorporateMailCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorporateMailCity.Size = New System.Drawing.Size(287, 22)
        Me.CmbCorporateMailCity.TabIndex = 5
        '
        'CmbCorporateMailState
        '
        Me.CmbCorporateMailState.Location = New System.Drawing.Point(223, 115)
        Me.CmbCorporateMailState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorporateMailState.Name = "CmbCorporateMailState"
        Me.CmbCorporateMailState.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbCorporateMailState.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorporateMailState.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorporateMailState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorporateMailState.Properties.DropDownRows = 8
        Me.CmbCorporateMailState.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorporateMailState.Properties.HotTrackItems = False
        Me.CmbCorporateMailState.Properties.NullText = ""
        Me.CmbCorporateMailState.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCorporateMailState.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCorporateMailState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorporateMailState.Size = New System.Drawing.Size(287, 22)
        Me.CmbCorporateMailState.TabIndex = 4
        '
        'CmbCorporateMailCountry
        '
        Me.CmbCorporateMailCountry.Location = New System.Drawing.Point(223, 88)
        Me.CmbCorporateMailCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCorporateMailCountry.Name = "CmbCorporateMailCountry"
        Me.CmbCorporateMailCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCorporateMailCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCorporateMailCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCorporateMailCountry.Properties.DropDownRows = 8
        Me.CmbCorporateMailCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCorporateMailCountry.Properties.HotTrackItems = False
        Me.CmbCorporateMailCountry.Properties.NullText = ""
        Me.CmbCorporateMailCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCorporateMailCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCorporateMailCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCorporateMailCountry.Size = New System.Drawing.Size(287, 22)
        Me.CmbCorporateMailCountry.TabIndex = 3
        '
        'TxtCorporateMailPostcode
        '
        Me.TxtCorporateMailPostcode.Location = New System.Drawing.Point(223, 60)
        Me.TxtCorporateMailPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtCorporateMailPostcode.Name = "TxtCorporateMailPostcode"
        Me.TxtCorporateMailPostcode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorporateMailPostcode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorporateMailPostcode.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorporateMailPostcode.TabIndex = 2
        '
        'TxtCorporateMailAddress
        '
        Me.TxtCorporateMailAddress.Location = New System.Drawing.Point(223, 33)
        Me.TxtCorporateMailAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtCorporateMailAddress.Name = "TxtCorporateMailAddress"
        Me.TxtCorporateMailAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtCorporateMailAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCorporateMailAddress.Size = New System.Drawing.Size(287, 22)
        Me.TxtCorporateMailAddress.TabIndex = 1
        '
        'LblCorporateMailCity
        '
        Me.LblCorporateMailCity.Location = New System.Drawing.Point(8, 149)
        Me.LblCorporateMailCity.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateMailCity.Name = "LblCorporateMailCity"
        Me.LblCorporateMailCity.Size = New System.Drawing.Size(117, 16)
        Me.LblCorporateMailCity.TabIndex = 9
        Me.LblCorporateMailCity.Text = "LblCorporateMailCity"
        '
        'LblCorporateMailState
        '
        Me.LblCorporateMailState.Location = New System.Drawing.Point(8, 118)
        Me.LblCorporateMailState.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateMailState.Name = "LblCorporateMailState"
        Me.LblCorporateMailState.Size = New System.Drawing.Size(126, 16)
        Me.LblCorporateMailState.TabIndex = 8
        Me.LblCorporateMailState.Text = "LblCorporateMailState"
        '
        'LblCorporateMailCountry
        '
        Me.LblCorporateMailCountry.Location = New System.Drawing.Point(8, 91)
        Me.LblCorporateMailCountry.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateMailCountry.Name = "LblCorporateMailCountry"
        Me.LblCorporateMailCountry.Size = New System.Drawing.Size(140, 16)
        Me.LblCorporateMailCountry.TabIndex = 7
        Me.LblCorporateMailCountry.Text = "LblCorporateMailCountry"
        '
        'LblCorporateMailPostcode
        '
        Me.LblCorporateMailPostcode.Location = New System.Drawing.Point(8, 63)
        Me.LblCorporateMailPostcode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateMailPostcode.Name = "LblCorporateMailPostcode"
        Me.LblCorporateMailPostcode.Size = New System.Drawing.Size(147, 16)
        Me.LblCorporateMailPostcode.TabIndex = 6
        Me.LblCorporateMailPostcode.Text = "LblCorporateMailPostcode"
        '
        'LblCorporateMailAddress
        '
        Me.LblCorporateMailAddress.Location = New System.Drawing.Point(8, 36)
        Me.LblCorporateMailAddress.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCorporateMailAddress.Name = "LblCorporateMailAddress"
        Me.LblCorporateMailAddress.Size = New System.Drawing.Size(142, 16)
        Me.LblCorporateMailAddress.TabIndex = 5
        Me.LblCorporateMailAddress.Text = "LblCorporateMailAddress"
        '
        'CheckEditSameAddCorporate
        '
        Me.CheckEditSameAddCorporate.Location = New System.Drawing.Point(699, 10)
        Me.CheckEditSameAddCorporate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEditSameAddCorporate.Name = "CheckEditSameAddCorporate"
        Me.CheckEditSameAddCorporate.Properties.Caption = "Same as Mailing Address"
        Me.CheckEditSameAddCorporate.Size = New System.Drawing.Size(359, 21)
        Me.CheckEditSameAddCorporate.TabIndex = 0
        '
        'PgIndividual4
        '
        Me.PgIndividual4.Controls.Add(Me.GroupControlJointApplicantTax)
        Me.PgIndividual4.Controls.Add(Me.RadioGrpMode)
        Me.PgIndividual4.Controls.Add(Me.GroupControlAuthorizedSign)
        Me.PgIndividual4.DescriptionText = "Please Fill In the Details of Joint Applicant"
        Me.PgIndividual4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgIndividual4.Name = "PgIndividual4"
        Me.PgIndividual4.Size = New System.Drawing.Size(971, 675)
        Me.PgIndividual4.Text = "Fund Amla Joint Applicant Page"
        '
        'GroupControlJointApplicantTax
        '
        Me.GroupControlJointApplicantTax.Controls.Add(Me.TextBox3)
        Me.GroupControlJointApplicantTax.Controls.Add(Me.GridControl3)
        Me.GroupControlJointApplicantTax.Controls.Add(Me.LblTaxDeclareJointApplicant)
        Me.GroupControlJointApplicantTax.Controls.Add(Me.CmbTaxDeclareJointApplicant)
        Me.GroupControlJointApplicantTax.Location = New System.Drawing.Point(3, 1)
        Me.GroupControlJointApplicantTax.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlJointApplicantTax.Name = "GroupControlJointApplicantTax"
        Me.GroupControlJointApplicantTax.Size = New System.Drawing.Size(904, 390)
        Me.GroupControlJointApplicantTax.TabIndex = 121
        Me.GroupControlJointApplicantTax.Text = "GroupControlJointApplicantTax"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(17, 74)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(654, 16)
        Me.TextBox3.TabIndex = 121
        Me.TextBox3.Text = "Please complete the following table if you choose the 2nd or 4th option from Tax " &
    "Declaration list above."
        '
        'GridControl3
        '
        Me.GridControl3.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GridControl3.Location = New System.Drawing.Point(5, 96)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbReasonJALookup})
        Me.GridControl3.Size = New System.Drawing.Size(889, 289)
        Me.GridControl3.TabIndex = 1
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcJAPrincipal, Me.gcJAControlPerson, Me.gcJACountryID, Me.gcJATIN, Me.gcJAReason, Me.gcJAReasonDetails})
        Me.GridView3.DetailHeight = 351
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        '
        'gcJAPrincipal
        '
        Me.gcJAPrincipal.Caption = "Principal"
        Me.gcJAPrincipal.FieldName = "Principal"
        Me.gcJAPrincipal.MinWidth = 24
        Me.gcJAPrincipal.Name = "gcJAPrincipal"
        Me.gcJAPrincipal.Visible = True
        Me.gcJAPrincipal.VisibleIndex = 0
        Me.gcJAPrincipal.Width = 94
        '
        'gcJAControlPerson
        '
        Me.gcJAControlPerson.Caption = "ControlPerson"
        Me.gcJAControlPerson.FieldName = "ControlPerson"
        Me.gcJAControlPerson.MinWidth = 24
        Me.gcJAControlPerson.Name = "gcJAControlPerson"
        Me.gcJAControlPerson.Visible = True
        Me.gcJAControlPerson.VisibleIndex = 1
        Me.gcJAControlPerson.Width = 94
        '
        'gcJACountryID
        '
        Me.gcJACountryID.Caption = "Country"
        Me.gcJACountryID.FieldName = "qCountryID"
        Me.gcJACountryID.MinWidth = 24
        Me.gcJACountryID.Name = "gcJACountryID"
        Me.gcJACountryID.Visible = True
        Me.gcJACountryID.VisibleIndex = 2
        Me.gcJACountryID.Width = 94
        '
        'gcJATIN
        '
        Me.gcJATIN.Caption = "TIN"
        Me.gcJATIN.FieldName = "TIN"
        Me.gcJATIN.MinWidth = 24
        Me.gcJATIN.Name = "gcJATIN"
        Me.gcJATIN.Visible = True
        Me.gcJATIN.VisibleIndex = 3
        Me.gcJATIN.Width = 94
        '
        'gcJAReason
        '
        Me.gcJAReason.Caption = "Reason"
        Me.gcJAReason.ColumnEdit = Me.cmbReasonJALookup
        Me.gcJAReason.FieldName = "Reason"
        Me.gcJAReason.MinWidth = 24
        Me.gcJAReason.Name = "gcJAReason"
        Me.gcJAReason.Visible = True
        Me.gcJAReason.VisibleIndex = 4
        Me.gcJAReason.Width = 94
        '
        'cmbReasonJALookup
        '
        Me.cmbReasonJALookup.AutoHeight = False
        Me.cmbReasonJALookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbReasonJALookup.Name = "cmbReasonJALookup"
        '
        'gcJAReasonDetails
        '
        Me.gcJAReasonDetails.Caption = "ReasonDetails"
        Me.gcJAReasonDetails.FieldName = "ReasonDetails"
        Me.gcJAReasonDetails.MinWidth = 24
        Me.gcJAReasonDetails.Name = "gcJAReasonDetails"
        Me.gcJAReasonDetails.Visible = True
        Me.gcJAReasonDetails.VisibleIndex = 5
        Me.gcJAReasonDetails.Width = 94
        '
        'LblTaxDeclareJointApplicant
        '
        Me.LblTaxDeclareJointApplicant.Location = New System.Drawing.Point(17, 38)
        Me.LblTaxDeclareJointApplicant.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTaxDeclareJointApplicant.Name = "LblTaxDeclareJointApplicant"
        Me.LblTaxDeclareJointApplicant.Size = New System.Drawing.Size(158, 16)
        Me.LblTaxDeclareJointApplicant.TabIndex = 0
        Me.LblTaxDeclareJointApplicant.Text = "LblTaxDeclareJointApplicant"
        '
        'CmbTaxDeclareJointApplicant
        '
        Me.CmbTaxDeclareJointApplicant.Location = New System.Drawing.Point(219, 37)
        Me.CmbTaxDeclareJointApplicant.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbTaxDeclareJointApplicant.Name = "CmbTaxDeclareJointApplicant"
        Me.CmbTaxDeclareJointApplicant.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbTaxDeclareJointApplicant.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTaxDeclareJointApplicant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTaxDeclareJointApplicant.Properties.Items.AddRange(New Object() {"Tax resident of Malaysia and do not have tax residency with other countries", "Tax resident of Malaysia and have tax residency with other countries", "Not tax resident of Malaysia and do not have tax residency with other countries", "Not tax resident of Malaysia and have tax residency with other countries"})
        Me.CmbTaxDeclareJointApplicant.Size = New System.Drawing.Size(675, 22)
        Me.CmbTaxDeclareJointApplicant.TabIndex = 0
        '
        'RadioGrpMode
        '
        Me.RadioGrpMode.Location = New System.Drawing.Point(8, 442)
        Me.RadioGrpMode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioGrpMode.Name = "RadioGrpMode"
        Me.RadioGrpMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpMode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Principal Applicant To Sign"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Either One To Sign"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Both To Sign")})
        Me.RadioGrpMode.Size = New System.Drawing.Size(889, 31)
        Me.RadioGrpMode.TabIndex = 2
        '
        'GroupControlAuthorizedSign
        '
        Me.GroupControlAuthorizedSign.Location = New System.Drawing.Point(3, 411)
        Me.GroupControlAuthorizedSign.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GroupControlAuthorizedSign.Name = "GroupControlAuthorizedSign"
        Me.GroupControlAuthorizedSign.Size = New System.Drawing.Size(899, 75)
        Me.GroupControlAuthorizedSign.TabIndex = 120
        Me.GroupControlAuthorizedSign.Text = "GroupControlAuthorizedSign"
        '
        'PgInvestmentCriteria
        '
        Me.PgInvestmentCriteria.Controls.Add(Me.GCInvestmentDetails)
        Me.PgInvestmentCriteria.DescriptionText = "Please Fill In the Investment Details"
        Me.PgInvestmentCriteria.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PgInvestmentCriteria.Name = "PgInvestmentCriteria"
        Me.PgInvestmentCriteria.Size = New System.Drawing.Size(971, 675)
        Me.PgInvestmentCriteria.Text = "Fund Amla Investment Details"
        '
        'GCInvestmentDetails
        '
        Me.GCInvestmentDetails.Controls.Add(Me.GCInvestmentAssetClient)
        Me.GCInvestmentDetails.Controls.Add(Me.TextBox9)
        Me.GCInvestmentDetails.Controls.Add(Me.TxtInitialInvesmentAmt)
        Me.GCInvestmentDetails.Controls.Add(Me.TextBox8)
        Me.GCInvestmentDetails.Controls.Add(Me.TextBox7)
        Me.GCInvestmentDetails.Controls.Add(Me.RadioGroup2)
        Me.GCInvestmentDetails.Location = New System.Drawing.Point(3, 1)
        Me.GCInvestmentDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GCInvestmentDetails.Name = "GCInvestmentDetails"
        Me.GCInvestmentDetails.Size = New System.Drawing.Size(885, 671)
        Me.GCInvestmentDetails.TabIndex = 0
        Me.GCInvestmentDetails.Text = "GCInvestmentDetails"
        '
        'GCInvestmentAssetClient
        '
        Me.GCInvestmentAssetClient.Controls.Add(Me.GCTagging)
        Me.GCInvestmentAssetClient.Controls.Add(Me.TxtOthersInvestment)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkOthers)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkIPO)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkSyariahStock)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkEthicalFund)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkForeignSec)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkUnitTrust)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkStock)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkBond)
        Me.GCInvestmentAssetClient.Controls.Add(Me.ChkCash)
        Me.GCInvestmentAssetClient.Location = New System.Drawing.Point(0, 155)
        Me.GCInvestmentAssetClient.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GCInvestmentAssetClient.Name = "GCInvestmentAssetClient"
        Me.GCInvestmentAssetClient.Size = New System.Drawing.Size(885, 481)
        Me.GCInvestmentAssetClient.TabIndex = 132
        Me.GCInvestmentAssetClient.Text = "GCInvestmentAssetClient"
        '
        'GCTagging
        '
        Me.GCTagging.Controls.Add(Me.CmbTagRank)
        Me.GCTagging.Controls.Add(Me.LblRelationship)
        Me.GCTagging.Controls.Add(Me.TxtTagControlPerson)
        Me.GCTagging.Controls.Add(Me.LblTagControlPerson)
        Me.GCTagging.Controls.Add(Me.TxtRelationship)
        Me.GCTagging.Controls.Add(Me.LblTagRank)
        Me.GCTagging.Controls.Add(Me.CmbBeneficialFlag)
        Me.GCTagging.Controls.Add(Me.LblBeneficialFlag)
        Me.GCTagging.Location = New System.Drawing.Point(0, 316)
        Me.GCTagging.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.GCTagging.Name = "GCTagging"
        Me.GCTagging.Size = New System.Drawing.Size(885, 164)
        Me.GCTagging.TabIndex = 133
        Me.GCTagging.Text = "GCTagging"
        '
        'CmbTagRank
        '
        Me.CmbTagRank.EditValue = "1"
        Me.CmbTagRank.Location = New System.Drawing.Point(176, 73)
        Me.CmbTagRank.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.CmbTagRank.Name = "CmbTagRank"
        Me.CmbTagRank.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbTagRank.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTagRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTagRank.Properties.Items.AddRange(New Object() {"1", "2", "3"})
        Me.CmbTagRank.Size = New System.Drawing.Size(250, 22)
        Me.CmbTagRank.TabIndex = 152
        '
        'LblRelationship
        '
        Me.LblRelationship.Location = New System.Drawing.Point(24, 129)
        Me.LblRelationship.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblRelationship.Name = "LblRelationship"
        Me.LblRelationship.Size = New System.Drawing.Size(101, 16)
        Me.LblRelationship.TabIndex = 151
        Me.LblRelationship.Text = "LblLblRelationship"
        '
        'TxtTagControlPerson
        '
        Me.TxtTagControlPerson.EditValue = "N/A"
        Me.TxtTagControlPerson.Location = New System.Drawing.Point(176, 47)
        Me.TxtTagControlPerson.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtTagControlPerson.Name = "TxtTagControlPerson"
        Me.TxtTagControlPerson.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTagControlPerson.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTagControlPerson.Size = New System.Drawing.Size(250, 22)
        Me.TxtTagControlPerson.TabIndex = 148
        '
        'LblTagControlPerson
        '
        Me.LblTagControlPerson.Location = New System.Drawing.Point(24, 49)
        Me.LblTagControlPerson.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTagControlPerson.Name = "LblTagControlPerson"
        Me.LblTagControlPerson.Size = New System.Drawing.Size(118, 16)
        Me.LblTagControlPerson.TabIndex = 149
        Me.LblTagControlPerson.Text = "LblTagControlPerson"
        '
        'TxtRelationship
        '
        Me.TxtRelationship.EditValue = "N/A"
        Me.TxtRelationship.Location = New System.Drawing.Point(176, 124)
        Me.TxtRelationship.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtRelationship.Name = "TxtRelationship"
        Me.TxtRelationship.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtRelationship.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRelationship.Size = New System.Drawing.Size(250, 22)
        Me.TxtRelationship.TabIndex = 145
        '
        'LblTagRank
        '
        Me.LblTagRank.Location = New System.Drawing.Point(24, 79)
        Me.LblTagRank.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
End Sub

End Class
