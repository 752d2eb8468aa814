<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEInvoiceCP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CMBIdentityToolTip As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CMBMSICConditionValidationRule As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim IdentityCodeTextEditToolTip As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CMbCountryConditionValidationRule As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim txtNameConditionValidationRule As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEInvoiceCP))
        Me.GSTInformation = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.txtNatureBiz = New DevExpress.XtraEditors.MemoEdit()
        Me.chkEinvoice = New DevExpress.XtraEditors.CheckEdit()
        Me.LblEinvoice = New DevExpress.XtraEditors.LabelControl()
        Me.LblIdentity = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbIdentity = New FendarenControls.FendarenLookUpEdit()
        Me.LblRegNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTINNo = New DevExpress.XtraEditors.TextEdit()
        Me.TxtAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblTINNo = New DevExpress.XtraEditors.LabelControl()
        Me.CmbMSIC = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCity = New FendarenControls.FendarenLookUpEdit()
        Me.txtRegNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblCity = New DevExpress.XtraEditors.LabelControl()
        Me.LblCPName = New DevExpress.XtraEditors.LabelControl()
        Me.LblPostCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblSSTNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtPostCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtSSTNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblCountryCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCPCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblStateCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCountryCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtCPName = New DevExpress.XtraEditors.MemoEdit()
        Me.CmbStateCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblTel = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress3 = New DevExpress.XtraEditors.MemoEdit()
        Me.LblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress2 = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LblAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.LblMSIC = New DevExpress.XtraEditors.LabelControl()
        Me.LblNatureofBusiness = New DevExpress.XtraEditors.LabelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GSTInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GSTInformation.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.txtNatureBiz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEinvoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbIdentity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTINNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMSIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRegNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSSTNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountryCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStateCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GSTInformation
        '
        Me.GSTInformation.Controls.Add(Me.XtraScrollableControl1)
        Me.GSTInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GSTInformation.Location = New System.Drawing.Point(0, 18)
        Me.GSTInformation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GSTInformation.Name = "GSTInformation"
        Me.GSTInformation.Size = New System.Drawing.Size(907, 496)
        Me.GSTInformation.TabIndex = 64
        Me.GSTInformation.Text = "Counter Party Details"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.txtNatureBiz)
        Me.XtraScrollableControl1.Controls.Add(Me.chkEinvoice)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEinvoice)
        Me.XtraScrollableControl1.Controls.Add(Me.LblIdentity)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCPCode)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbIdentity)
        Me.XtraScrollableControl1.Controls.Add(Me.LblRegNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAccNo)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtTINNo)
        Me.XtraScrollableControl1.Controls.Add(Me.TxtAccNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTINNo)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbMSIC)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCity)
        Me.XtraScrollableControl1.Controls.Add(Me.txtRegNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCity)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCPName)
        Me.XtraScrollableControl1.Controls.Add(Me.LblPostCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSSTNo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtPostCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtSSTNo)
        Me.XtraScrollableControl1.Controls.Add(Me.LblCountryCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCPCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblStateCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtTel)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbCountryCode)
        Me.XtraScrollableControl1.Controls.Add(Me.txtCPName)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbStateCode)
        Me.XtraScrollableControl1.Controls.Add(Me.LblTel)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress3)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAddress)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAddress3)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress2)
        Me.XtraScrollableControl1.Controls.Add(Me.txtEmail)
        Me.XtraScrollableControl1.Controls.Add(Me.LblAddress2)
        Me.XtraScrollableControl1.Controls.Add(Me.txtAddress)
        Me.XtraScrollableControl1.Controls.Add(Me.LblMSIC)
        Me.XtraScrollableControl1.Controls.Add(Me.LblNatureofBusiness)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 28)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(903, 466)
        Me.XtraScrollableControl1.TabIndex = 51
        '
        'txtNatureBiz
        '
        Me.txtNatureBiz.Location = New System.Drawing.Point(581, 160)
        Me.txtNatureBiz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNatureBiz.Name = "txtNatureBiz"
        Me.txtNatureBiz.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNatureBiz.Properties.Appearance.Options.UseBackColor = True
        Me.txtNatureBiz.Size = New System.Drawing.Size(298, 58)
        Me.txtNatureBiz.TabIndex = 333376
        '
        'chkEinvoice
        '
        Me.chkEinvoice.Location = New System.Drawing.Point(581, 258)
        Me.chkEinvoice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkEinvoice.Name = "chkEinvoice"
        Me.chkEinvoice.Properties.Caption = ""
        Me.chkEinvoice.Size = New System.Drawing.Size(167, 21)
        Me.chkEinvoice.TabIndex = 333375
        '
        'LblEinvoice
        '
        Me.LblEinvoice.Location = New System.Drawing.Point(455, 256)
        Me.LblEinvoice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEinvoice.Name = "LblEinvoice"
        Me.LblEinvoice.Size = New System.Drawing.Size(62, 16)
        Me.LblEinvoice.TabIndex = 56
        Me.LblEinvoice.Text = "LblEinvoice"
        '
        'LblIdentity
        '
        Me.LblIdentity.Location = New System.Drawing.Point(455, 225)
        Me.LblIdentity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblIdentity.Name = "LblIdentity"
        Me.LblIdentity.Size = New System.Drawing.Size(58, 16)
        Me.LblIdentity.TabIndex = 55
        Me.LblIdentity.Text = "LblIdentity"
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(6, 4)
        Me.LblCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(60, 16)
        Me.LblCPCode.TabIndex = 5
        Me.LblCPCode.Text = "LblCPCode"
        '
        'CmbIdentity
        '
        Me.CmbIdentity.Location = New System.Drawing.Point(581, 226)
        Me.CmbIdentity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbIdentity.Name = "CmbIdentity"
        Me.CmbIdentity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIdentity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIdentity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbIdentity.Properties.DropDownRows = 8
        Me.CmbIdentity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbIdentity.Properties.HotTrackItems = False
        Me.CmbIdentity.Properties.NullText = ""
        Me.CmbIdentity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbIdentity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIdentity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIdentity.Size = New System.Drawing.Size(298, 22)
        Me.CmbIdentity.TabIndex = 54
        CMBIdentityToolTip.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        CMBIdentityToolTip.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbIdentity, CMBIdentityToolTip)
        '
        'LblRegNo
        '
        Me.LblRegNo.Location = New System.Drawing.Point(6, 138)
        Me.LblRegNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRegNo.Name = "LblRegNo"
        Me.LblRegNo.Size = New System.Drawing.Size(53, 16)
        Me.LblRegNo.TabIndex = 2
        Me.LblRegNo.Text = "LblRegNo"
        '
        'LblAccNo
        '
        Me.LblAccNo.Location = New System.Drawing.Point(6, 255)
        Me.LblAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAccNo.Name = "LblAccNo"
        Me.LblAccNo.Size = New System.Drawing.Size(51, 16)
        Me.LblAccNo.TabIndex = 53
        Me.LblAccNo.Text = "LblAccNo"
        '
        'TxtTINNo
        '
        Me.TxtTINNo.Location = New System.Drawing.Point(153, 98)
        Me.TxtTINNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtTINNo.Name = "TxtTINNo"
        Me.TxtTINNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTINNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTINNo.Size = New System.Drawing.Size(282, 22)
        Me.TxtTINNo.TabIndex = 2
        '
        'TxtAccNo
        '
        Me.TxtAccNo.EditValue = ""
        Me.TxtAccNo.Location = New System.Drawing.Point(153, 252)
        Me.TxtAccNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAccNo.Name = "TxtAccNo"
        Me.TxtAccNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAccNo.Size = New System.Drawing.Size(282, 22)
        Me.TxtAccNo.TabIndex = 52
        '
        'LblTINNo
        '
        Me.LblTINNo.Location = New System.Drawing.Point(6, 101)
        Me.LblTINNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTINNo.Name = "LblTINNo"
        Me.LblTINNo.Size = New System.Drawing.Size(51, 16)
        Me.LblTINNo.TabIndex = 0
        Me.LblTINNo.Text = "LblTINNo"
        '
        'CmbMSIC
        '
        Me.CmbMSIC.Location = New System.Drawing.Point(581, 132)
        Me.CmbMSIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbMSIC.Name = "CmbMSIC"
        Me.CmbMSIC.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMSIC.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMSIC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMSIC.Properties.DropDownRows = 8
        Me.CmbMSIC.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbMSIC.Properties.HotTrackItems = False
        Me.CmbMSIC.Properties.NullText = ""
        Me.CmbMSIC.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMSIC.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMSIC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMSIC.Size = New System.Drawing.Size(298, 22)
        Me.CmbMSIC.TabIndex = 1
        CMBMSICConditionValidationRule.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        CMBMSICConditionValidationRule.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbMSIC, CMBMSICConditionValidationRule)
        '
        'CmbCity
        '
        Me.CmbCity.Location = New System.Drawing.Point(581, 35)
        Me.CmbCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCity.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCity.Properties.DropDownRows = 8
        Me.CmbCity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCity.Properties.HotTrackItems = False
        Me.CmbCity.Properties.NullText = ""
        Me.CmbCity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCity.Size = New System.Drawing.Size(298, 22)
        Me.CmbCity.TabIndex = 50
        '
        'txtRegNo
        '
        Me.txtRegNo.Location = New System.Drawing.Point(153, 132)
        Me.txtRegNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRegNo.Name = "txtRegNo"
        Me.txtRegNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRegNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtRegNo.Size = New System.Drawing.Size(282, 22)
        Me.txtRegNo.TabIndex = 6
        '
        'LblCity
        '
        Me.LblCity.Location = New System.Drawing.Point(455, 37)
        Me.LblCity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(37, 16)
        Me.LblCity.TabIndex = 49
        Me.LblCity.Text = "LblCity"
        '
        'LblCPName
        '
        Me.LblCPName.Location = New System.Drawing.Point(6, 37)
        Me.LblCPName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCPName.Name = "LblCPName"
        Me.LblCPName.Size = New System.Drawing.Size(64, 16)
        Me.LblCPName.TabIndex = 7
        Me.LblCPName.Text = "LblCPName"
        '
        'LblPostCode
        '
        Me.LblPostCode.Location = New System.Drawing.Point(455, 7)
        Me.LblPostCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPostCode.Name = "LblPostCode"
        Me.LblPostCode.Size = New System.Drawing.Size(69, 16)
        Me.LblPostCode.TabIndex = 47
        Me.LblPostCode.Text = "LblPostCode"
        '
        'LblSSTNo
        '
        Me.LblSSTNo.Location = New System.Drawing.Point(6, 170)
        Me.LblSSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSSTNo.Name = "LblSSTNo"
        Me.LblSSTNo.Size = New System.Drawing.Size(55, 16)
        Me.LblSSTNo.TabIndex = 9
        Me.LblSSTNo.Text = "LblSSTNo"
        '
        'txtPostCode
        '
        Me.txtPostCode.Location = New System.Drawing.Point(581, 4)
        Me.txtPostCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPostCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtPostCode.Size = New System.Drawing.Size(298, 22)
        Me.txtPostCode.TabIndex = 46
        '
        'txtSSTNo
        '
        Me.txtSSTNo.Location = New System.Drawing.Point(153, 162)
        Me.txtSSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSSTNo.Name = "txtSSTNo"
        Me.txtSSTNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSSTNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSSTNo.Size = New System.Drawing.Size(282, 22)
        Me.txtSSTNo.TabIndex = 10
        '
        'LblCountryCode
        '
        Me.LblCountryCode.Location = New System.Drawing.Point(455, 98)
        Me.LblCountryCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCountryCode.Name = "LblCountryCode"
        Me.LblCountryCode.Size = New System.Drawing.Size(89, 16)
        Me.LblCountryCode.TabIndex = 45
        Me.LblCountryCode.Text = "LblCountryCode"
        '
        'txtCPCode
        '
        Me.txtCPCode.Location = New System.Drawing.Point(153, 4)
        Me.txtCPCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCPCode.Name = "txtCPCode"
        Me.txtCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCPCode.Size = New System.Drawing.Size(282, 22)
        Me.txtCPCode.TabIndex = 11
        IdentityCodeTextEditToolTip.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        IdentityCodeTextEditToolTip.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.txtCPCode, IdentityCodeTextEditToolTip)
        '
        'LblStateCode
        '
        Me.LblStateCode.Location = New System.Drawing.Point(455, 68)
        Me.LblStateCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStateCode.Name = "LblStateCode"
        Me.LblStateCode.Size = New System.Drawing.Size(75, 16)
        Me.LblStateCode.TabIndex = 44
        Me.LblStateCode.Text = "LblStateCode"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(153, 222)
        Me.txtTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTel.Properties.Appearance.Options.UseBackColor = True
        Me.txtTel.Size = New System.Drawing.Size(282, 22)
        Me.txtTel.TabIndex = 12
        '
        'CmbCountryCode
        '
        Me.CmbCountryCode.Location = New System.Drawing.Point(581, 95)
        Me.CmbCountryCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountryCode.Name = "CmbCountryCode"
        Me.CmbCountryCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountryCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountryCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountryCode.Properties.DropDownRows = 8
        Me.CmbCountryCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCountryCode.Properties.HotTrackItems = False
        Me.CmbCountryCode.Properties.NullText = ""
        Me.CmbCountryCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCountryCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountryCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountryCode.Size = New System.Drawing.Size(298, 22)
        Me.CmbCountryCode.TabIndex = 43
        CMbCountryConditionValidationRule.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        CMbCountryConditionValidationRule.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.CmbCountryCode, CMbCountryConditionValidationRule)
        '
        'txtCPName
        '
        Me.txtCPName.Location = New System.Drawing.Point(153, 34)
        Me.txtCPName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCPName.Name = "txtCPName"
        Me.txtCPName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCPName.Properties.Appearance.Options.UseBackColor = True
        Me.txtCPName.Size = New System.Drawing.Size(282, 53)
        Me.txtCPName.TabIndex = 27
        txtNameConditionValidationRule.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        txtNameConditionValidationRule.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.txtCPName, txtNameConditionValidationRule)
        '
        'CmbStateCode
        '
        Me.CmbStateCode.Location = New System.Drawing.Point(581, 65)
        Me.CmbStateCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStateCode.Name = "CmbStateCode"
        Me.CmbStateCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbStateCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStateCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStateCode.Properties.DropDownRows = 8
        Me.CmbStateCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStateCode.Properties.HotTrackItems = False
        Me.CmbStateCode.Properties.NullText = ""
        Me.CmbStateCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStateCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStateCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStateCode.Size = New System.Drawing.Size(298, 22)
        Me.CmbStateCode.TabIndex = 42
        '
        'LblTel
        '
        Me.LblTel.Location = New System.Drawing.Point(6, 225)
        Me.LblTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.Size = New System.Drawing.Size(34, 16)
        Me.LblTel.TabIndex = 28
        Me.LblTel.Text = "LblTel"
        '
        'txtAddress3
        '
        Me.txtAddress3.Location = New System.Drawing.Point(151, 420)
        Me.txtAddress3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(726, 51)
        Me.txtAddress3.TabIndex = 41
        '
        'LblAddress
        '
        Me.LblAddress.Location = New System.Drawing.Point(6, 288)
        Me.LblAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.Size = New System.Drawing.Size(62, 16)
        Me.LblAddress.TabIndex = 29
        Me.LblAddress.Text = "LblAddress"
        '
        'LblAddress3
        '
        Me.LblAddress3.Location = New System.Drawing.Point(6, 421)
        Me.LblAddress3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddress3.Name = "LblAddress3"
        Me.LblAddress3.Size = New System.Drawing.Size(69, 16)
        Me.LblAddress3.TabIndex = 40
        Me.LblAddress3.Text = "LblAddress3"
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(6, 197)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(47, 16)
        Me.LblEmail.TabIndex = 30
        Me.LblEmail.Text = "LblEmail"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(151, 352)
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(726, 59)
        Me.txtAddress2.TabIndex = 39
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(153, 192)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.txtEmail.Size = New System.Drawing.Size(282, 22)
        Me.txtEmail.TabIndex = 31
        '
        'LblAddress2
        '
        Me.LblAddress2.Location = New System.Drawing.Point(6, 354)
        Me.LblAddress2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddress2.Name = "LblAddress2"
        Me.LblAddress2.Size = New System.Drawing.Size(69, 16)
        Me.LblAddress2.TabIndex = 38
        Me.LblAddress2.Text = "LblAddress2"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(151, 285)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress.Size = New System.Drawing.Size(726, 58)
        Me.txtAddress.TabIndex = 32
        '
        'LblMSIC
        '
        Me.LblMSIC.Location = New System.Drawing.Point(455, 135)
        Me.LblMSIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblMSIC.Name = "LblMSIC"
        Me.LblMSIC.Size = New System.Drawing.Size(46, 16)
        Me.LblMSIC.TabIndex = 34
        Me.LblMSIC.Text = "LblMSIC"
        '
        'LblNatureofBusiness
        '
        Me.LblNatureofBusiness.Location = New System.Drawing.Point(455, 167)
        Me.LblNatureofBusiness.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblNatureofBusiness.Name = "LblNatureofBusiness"
        Me.LblNatureofBusiness.Size = New System.Drawing.Size(114, 16)
        Me.LblNatureofBusiness.TabIndex = 35
        Me.LblNatureofBusiness.Text = "LblNatureofBusiness"
        '
        'PnHeader
        '
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(907, 18)
        Me.PnHeader.TabIndex = 65
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 514)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.MaximumSize = New System.Drawing.Size(925, 600)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(925, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(925, 49)
        Me.PanelControl1.TabIndex = 63
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(8, 0)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 46)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'FormEInvoiceCP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 563)
        Me.Controls.Add(Me.GSTInformation)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.MaximumSize = New System.Drawing.Size(925, 610)
        Me.MinimumSize = New System.Drawing.Size(925, 610)
        Me.Name = "FormEInvoiceCP"
        Me.Text = "FormEInvoiceCP"
        CType(Me.GSTInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GSTInformation.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.txtNatureBiz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEinvoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbIdentity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTINNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMSIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSSTNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountryCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStateCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GSTInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkEinvoice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblEinvoice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblIdentity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbIdentity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblRegNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAccNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTINNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTINNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbMSIC As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbCity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtRegNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCPName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPostCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSSTNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPostCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSSTNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCountryCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCPCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblStateCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbCountryCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtCPName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CmbStateCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblTel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress3 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAddress3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblAddress2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblMSIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNatureofBusiness As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNatureBiz As DevExpress.XtraEditors.MemoEdit
End Class
