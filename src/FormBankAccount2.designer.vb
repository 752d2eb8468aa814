<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBankAccount2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form replaces Dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBankAccount2))
        Me.dvpBankAcc = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbPaymentEntity = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCurrencyCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBankGL = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBankFlag = New FendarenControls.FendarenLookUpEdit()
        Me.txtBankAccNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtBankAccName = New DevExpress.XtraEditors.TextEdit()
        Me.txtDefaultedBankDist = New DevExpress.XtraEditors.TextEdit()
        Me.txtDefaultedBankFor = New DevExpress.XtraEditors.TextEdit()
        Me.txtDefaultedBankLoc = New DevExpress.XtraEditors.TextEdit()
        Me.txtDedicatedBank = New DevExpress.XtraEditors.TextEdit()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.BankAccounts = New DevExpress.XtraEditors.GroupControl()
        Me.lblBankAccNo = New System.Windows.Forms.Label()
        Me.lblCPCode = New System.Windows.Forms.Label()
        Me.lblPayEnt = New System.Windows.Forms.Label()
        Me.lblFundCode = New System.Windows.Forms.Label()
        Me.lblBankGL = New System.Windows.Forms.Label()
        Me.lblBankAccName = New System.Windows.Forms.Label()
        Me.LblCurrencyCode = New System.Windows.Forms.Label()
        Me.lblDistDefBank = New System.Windows.Forms.Label()
        Me.lblDedicatedBank = New System.Windows.Forms.Label()
        Me.lblBankFlag = New System.Windows.Forms.Label()
        Me.lblDefBankLoc = New System.Windows.Forms.Label()
        Me.lblDefBankFor = New System.Windows.Forms.Label()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.dvpBankAcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPaymentEntity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankGL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankAccName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultedBankDist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultedBankFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultedBankLoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDedicatedBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BankAccounts.SuspendLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dvpBankAcc
        '
        Me.dvpBankAcc.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'cmbCPCode
        '
        Me.cmbCPCode.Location = New System.Drawing.Point(376, 148)
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCPCode.Properties.HotTrackItems = False
        Me.cmbCPCode.Properties.NullText = ""
        Me.cmbCPCode.Properties.PopupWidth = 300
        Me.cmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCPCode.Size = New System.Drawing.Size(339, 40)
        Me.cmbCPCode.TabIndex = 101
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.cmbCPCode, ConditionValidationRule1)
        '
        'cmbPaymentEntity
        '
        Me.cmbPaymentEntity.Location = New System.Drawing.Point(376, 199)
        Me.cmbPaymentEntity.Name = "cmbPaymentEntity"
        Me.cmbPaymentEntity.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbPaymentEntity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPaymentEntity.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPaymentEntity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPaymentEntity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPaymentEntity.Properties.HotTrackItems = False
        Me.cmbPaymentEntity.Properties.NullText = ""
        Me.cmbPaymentEntity.Properties.PopupWidth = 300
        Me.cmbPaymentEntity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPaymentEntity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPaymentEntity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPaymentEntity.Size = New System.Drawing.Size(339, 40)
        Me.cmbPaymentEntity.TabIndex = 102
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.cmbPaymentEntity, ConditionValidationRule2)
        '
        'cmbCurrencyCode
        '
        Me.cmbCurrencyCode.Location = New System.Drawing.Point(376, 301)
        Me.cmbCurrencyCode.Name = "cmbCurrencyCode"
        Me.cmbCurrencyCode.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbCurrencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCurrencyCode.Properties.HotTrackItems = False
        Me.cmbCurrencyCode.Properties.NullText = ""
        Me.cmbCurrencyCode.Properties.PopupWidth = 300
        Me.cmbCurrencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyCode.Size = New System.Drawing.Size(339, 40)
        Me.cmbCurrencyCode.TabIndex = 104
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.cmbCurrencyCode, ConditionValidationRule3)
        '
        'cmbBankGL
        '
        Me.cmbBankGL.Location = New System.Drawing.Point(376, 250)
        Me.cmbBankGL.Name = "cmbBankGL"
        Me.cmbBankGL.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbBankGL.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankGL.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBankGL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBankGL.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBankGL.Properties.HotTrackItems = False
        Me.cmbBankGL.Properties.NullText = ""
        Me.cmbBankGL.Properties.PopupWidth = 300
        Me.cmbBankGL.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBankGL.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBankGL.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankGL.Size = New System.Drawing.Size(339, 40)
        Me.cmbBankGL.TabIndex = 103
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.cmbBankGL, ConditionValidationRule4)
        '
        'cmbBankFlag
        '
        Me.cmbBankFlag.Location = New System.Drawing.Point(376, 505)
        Me.cmbBankFlag.Name = "cmbBankFlag"
        Me.cmbBankFlag.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbBankFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBankFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBankFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBankFlag.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBankFlag.Properties.HotTrackItems = False
        Me.cmbBankFlag.Properties.NullText = ""
        Me.cmbBankFlag.Properties.PopupWidth = 300
        Me.cmbBankFlag.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBankFlag.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBankFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankFlag.Size = New System.Drawing.Size(339, 40)
        Me.cmbBankFlag.TabIndex = 108
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.cmbBankFlag, ConditionValidationRule5)
        '
        'txtBankAccNo
        '
        Me.txtBankAccNo.EditValue = ""
        Me.txtBankAccNo.Location = New System.Drawing.Point(376, 97)
        Me.txtBankAccNo.Margin = New System.Windows.Forms.Padding(5)
        Me.txtBankAccNo.Name = "txtBankAccNo"
        Me.txtBankAccNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccNo.Size = New System.Drawing.Size(339, 40)
        Me.txtBankAccNo.TabIndex = 100
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtBankAccNo, ConditionValidationRule6)
        '
        'txtFundCode
        '
        Me.txtFundCode.EditValue = ""
        Me.txtFundCode.Location = New System.Drawing.Point(376, 658)
        Me.txtFundCode.Margin = New System.Windows.Forms.Padding(5)
        Me.txtFundCode.Name = "txtFundCode"
        Me.txtFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtFundCode.Size = New System.Drawing.Size(339, 40)
        Me.txtFundCode.TabIndex = 111
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtFundCode, ConditionValidationRule7)
        '
        'txtBankAccName
        '
        Me.txtBankAccName.EditValue = ""
        Me.txtBankAccName.Location = New System.Drawing.Point(376, 607)
        Me.txtBankAccName.Margin = New System.Windows.Forms.Padding(5)
        Me.txtBankAccName.Name = "txtBankAccName"
        Me.txtBankAccName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBankAccName.Properties.Appearance.Options.UseBackColor = True
        Me.txtBankAccName.Size = New System.Drawing.Size(339, 40)
        Me.txtBankAccName.TabIndex = 110
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtBankAccName, ConditionValidationRule8)
        '
        'txtDefaultedBankDist
        '
        Me.txtDefaultedBankDist.EditValue = ""
        Me.txtDefaultedBankDist.Location = New System.Drawing.Point(376, 556)
        Me.txtDefaultedBankDist.Margin = New System.Windows.Forms.Padding(5)
        Me.txtDefaultedBankDist.Name = "txtDefaultedBankDist"
        Me.txtDefaultedBankDist.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDefaultedBankDist.Properties.Appearance.Options.UseBackColor = True
        Me.txtDefaultedBankDist.Size = New System.Drawing.Size(339, 40)
        Me.txtDefaultedBankDist.TabIndex = 109
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtDefaultedBankDist, ConditionValidationRule9)
        '
        'txtDefaultedBankFor
        '
        Me.txtDefaultedBankFor.EditValue = ""
        Me.txtDefaultedBankFor.Location = New System.Drawing.Point(376, 454)
        Me.txtDefaultedBankFor.Margin = New System.Windows.Forms.Padding(5)
        Me.txtDefaultedBankFor.Name = "txtDefaultedBankFor"
        Me.txtDefaultedBankFor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDefaultedBankFor.Properties.Appearance.Options.UseBackColor = True
        Me.txtDefaultedBankFor.Size = New System.Drawing.Size(339, 40)
        Me.txtDefaultedBankFor.TabIndex = 107
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtDefaultedBankFor, ConditionValidationRule10)
        '
        'txtDefaultedBankLoc
        '
        Me.txtDefaultedBankLoc.EditValue = ""
        Me.txtDefaultedBankLoc.Location = New System.Drawing.Point(376, 403)
        Me.txtDefaultedBankLoc.Margin = New System.Windows.Forms.Padding(5)
        Me.txtDefaultedBankLoc.Name = "txtDefaultedBankLoc"
        Me.txtDefaultedBankLoc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDefaultedBankLoc.Properties.Appearance.Options.UseBackColor = True
        Me.txtDefaultedBankLoc.Size = New System.Drawing.Size(339, 40)
        Me.txtDefaultedBankLoc.TabIndex = 106
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtDefaultedBankLoc, ConditionValidationRule11)
        '
        'txtDedicatedBank
        '
        Me.txtDedicatedBank.EditValue = ""
        Me.txtDedicatedBank.Location = New System.Drawing.Point(376, 352)
        Me.txtDedicatedBank.Margin = New System.Windows.Forms.Padding(5)
        Me.txtDedicatedBank.Name = "txtDedicatedBank"
        Me.txtDedicatedBank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtDedicatedBank.Properties.Appearance.Options.UseBackColor = True
        Me.txtDedicatedBank.Size = New System.Drawing.Size(339, 40)
        Me.txtDedicatedBank.TabIndex = 105
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not empty"
        Me.dvpBankAcc.SetValidationRule(Me.txtDedicatedBank, ConditionValidationRule12)
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(620, 19)
        Me.BtnOK.LookAndFeel.SkinName = "Money Twins"
        Me.BtnOK.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(200, 109)
        Me.BtnOK.TabIndex = 112
        Me.BtnOK.Text = "Save "
        '
        'BankAccounts
        '
        Me.BankAccounts.Controls.Add(Me.txtDedicatedBank)
        Me.BankAccounts.Controls.Add(Me.txtDefaultedBankLoc)
        Me.BankAccounts.Controls.Add(Me.txtDefaultedBankFor)
        Me.BankAccounts.Controls.Add(Me.txtDefaultedBankDist)
        Me.BankAccounts.Controls.Add(Me.txtBankAccName)
        Me.BankAccounts.Controls.Add(Me.txtFundCode)
        Me.BankAccounts.Controls.Add(Me.txtBankAccNo)
        Me.BankAccounts.Controls.Add(Me.cmbBankFlag)
        Me.BankAccounts.Controls.Add(Me.cmbBankGL)
        Me.BankAccounts.Controls.Add(Me.cmbCurrencyCode)
        Me.BankAccounts.Controls.Add(Me.lblBankAccNo)
        Me.BankAccounts.Controls.Add(Me.cmbPaymentEntity)
        Me.BankAccounts.Controls.Add(Me.lblCPCode)
        Me.BankAccounts.Controls.Add(Me.cmbCPCode)
        Me.BankAccounts.Controls.Add(Me.lblPayEnt)
        Me.BankAccounts.Controls.Add(Me.lblFundCode)
        Me.BankAccounts.Controls.Add(Me.lblBankGL)
        Me.BankAccounts.Controls.Add(Me.lblBankAccName)
        Me.BankAccounts.Controls.Add(Me.LblCurrencyCode)
        Me.BankAccounts.Controls.Add(Me.lblDistDefBank)
        Me.BankAccounts.Controls.Add(Me.lblDedicatedBank)
        Me.BankAccounts.Controls.Add(Me.lblBankFlag)
        Me.BankAccounts.Controls.Add(Me.lblDefBankLoc)
        Me.BankAccounts.Controls.Add(Me.lblDefBankFor)
        Me.BankAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BankAccounts.Location = New System.Drawing.Point(0, 126)
        Me.BankAccounts.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.BankAccounts.Name = "BankAccounts"
        Me.BankAccounts.Size = New System.Drawing.Size(846, 1160)
        Me.BankAccounts.TabIndex = 117
        Me.BankAccounts.Text = "Bank Account"
        '
        'lblBankAccNo
        '
        Me.lblBankAccNo.AutoSize = True
        Me.lblBankAccNo.Location = New System.Drawing.Point(99, 103)
        Me.lblBankAccNo.Name = "lblBankAccNo"
        Me.lblBankAccNo.Size = New System.Drawing.Size(133, 25)
        Me.lblBankAccNo.TabIndex = 66
        Me.lblBankAccNo.Text = "Account No :"
        '
        'lblCPCode
        '
        Me.lblCPCode.AutoSize = True
        Me.lblCPCode.Location = New System.Drawing.Point(99, 154)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(105, 25)
        Me.lblCPCode.TabIndex = 67
        Me.lblCPCode.Text = "CP Code :"
        '
        'lblPayEnt
        '
        Me.lblPayEnt.AutoSize = True
        Me.lblPayEnt.Location = New System.Drawing.Point(99, 205)
        Me.lblPayEnt.Name = "lblPayEnt"
        Me.lblPayEnt.Size = New System.Drawing.Size(167, 25)
        Me.lblPayEnt.TabIndex = 68
        Me.lblPayEnt.Text = "Payment Entity :"
        '
        'lblFundCode
        '
        Me.lblFundCode.AutoSize = True
        Me.lblFundCode.Location = New System.Drawing.Point(99, 664)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(178, 25)
        Me.lblFundCode.TabIndex = 77
        Me.lblFundCode.Text = "Port. Fund Code :"
        '
        'lblBankGL
        '
        Me.lblBankGL.AutoSize = True
        Me.lblBankGL.Location = New System.Drawing.Point(99, 256)
        Me.lblBankGL.Name = "lblBankGL"
        Me.lblBankGL.Size = New System.Drawing.Size(103, 25)
        Me.lblBankGL.TabIndex = 69
        Me.lblBankGL.Text = "Bank GL :"
        '
        'lblBankAccName
        '
        Me.lblBankAccName.AutoSize = True
        Me.lblBankAccName.Location = New System.Drawing.Point(99, 613)
        Me.lblBankAccName.Name = "lblBankAccName"
        Me.lblBankAccName.Size = New System.Drawing.Size(215, 25)
        Me.lblBankAccName.TabIndex = 76
        Me.lblBankAccName.Text = "Bank Account Name :"
        '
        'LblCurrencyCode
        '
        Me.LblCurrencyCode.AutoSize = True
        Me.LblCurrencyCode.Location = New System.Drawing.Point(99, 307)
        Me.LblCurrencyCode.Name = "LblCurrencyCode"
        Me.LblCurrencyCode.Size = New System.Drawing.Size(164, 25)
        Me.LblCurrencyCode.TabIndex = 70
        Me.LblCurrencyCode.Text = "Currency Code :"
        '
        'lblDistDefBank
        '
        Me.lblDistDefBank.AutoSize = True
        Me.lblDistDefBank.Location = New System.Drawing.Point(99, 562)
        Me.lblDistDefBank.Name = "lblDistDefBank"
        Me.lblDistDefBank.Size = New System.Drawing.Size(217, 25)
        Me.lblDistDefBank.TabIndex = 75
        Me.lblDistDefBank.Text = "Dist. Defaulted Bank :"
        '
        'lblDedicatedBank
        '
        Me.lblDedicatedBank.AutoSize = True
        Me.lblDedicatedBank.Location = New System.Drawing.Point(99, 358)
        Me.lblDedicatedBank.Name = "lblDedicatedBank"
        Me.lblDedicatedBank.Size = New System.Drawing.Size(172, 25)
        Me.lblDedicatedBank.TabIndex = 71
        Me.lblDedicatedBank.Text = "Dedicated Bank :"
        '
        'lblBankFlag
        '
        Me.lblBankFlag.AutoSize = True
        Me.lblBankFlag.Location = New System.Drawing.Point(99, 511)
        Me.lblBankFlag.Name = "lblBankFlag"
        Me.lblBankFlag.Size = New System.Drawing.Size(156, 25)
        Me.lblBankFlag.TabIndex = 74
        Me.lblBankFlag.Text = "Bank Type Flag"
        '
        'lblDefBankLoc
        '
        Me.lblDefBankLoc.AutoSize = True
        Me.lblDefBankLoc.Location = New System.Drawing.Point(99, 409)
        Me.lblDefBankLoc.Name = "lblDefBankLoc"
        Me.lblDefBankLoc.Size = New System.Drawing.Size(223, 25)
        Me.lblDefBankLoc.TabIndex = 72
        Me.lblDefBankLoc.Text = "Defaulted Local Bank :"
        '
        'lblDefBankFor
        '
        Me.lblDefBankFor.AutoSize = True
        Me.lblDefBankFor.Location = New System.Drawing.Point(99, 460)
        Me.lblDefBankFor.Name = "lblDefBankFor"
        Me.lblDefBankFor.Size = New System.Drawing.Size(246, 25)
        Me.lblDefBankFor.TabIndex = 73
        Me.lblDefBankFor.Text = "Defaulted Foreign Bank :"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnOK)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 1143)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(846, 143)
        Me.pFooter.TabIndex = 119
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(170, 46)
        Me.LblSubTitle.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(184, 25)
        Me.LblSubTitle.TabIndex = 117
        Me.LblSubTitle.Text = "Bank Account SDF"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureEdit1)
        Me.Panel1.Controls.Add(Me.LblSubTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(846, 126)
        Me.Panel1.TabIndex = 118
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.Fendaren_Edit_S
        Me.PictureEdit1.Location = New System.Drawing.Point(75, 25)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(6)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Properties.ZoomPercent = 120.0R
        Me.PictureEdit1.Size = New System.Drawing.Size(59, 70)
        Me.PictureEdit1.TabIndex = 117
        '
        'FormBankAccount2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(846, 1286)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.BankAccounts)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.MaximumSize = New System.Drawing.Size(850, 1350)
        Me.Name = "FormBankAccount2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Bank Account "
        CType(Me.dvpBankAcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPaymentEntity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankGL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankAccName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultedBankDist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultedBankFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultedBankLoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDedicatedBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BankAccounts.ResumeLayout(False)
        Me.BankAccounts.PerformLayout()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dvpGL As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkAllAssetType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpGLAssetTag As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFinGrp3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFinGrp3 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblGLCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGLCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAssetType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAssetAccType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpBankAcc As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BankAccounts As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDedicatedBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDefaultedBankLoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDefaultedBankFor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDefaultedBankDist As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankAccName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBankAccNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbBankFlag As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbBankGL As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCurrencyCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblBankAccNo As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentEntity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCPCode As System.Windows.Forms.Label
    Friend WithEvents cmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPayEnt As System.Windows.Forms.Label
    Friend WithEvents lblFundCode As System.Windows.Forms.Label
    Friend WithEvents lblBankGL As System.Windows.Forms.Label
    Friend WithEvents lblBankAccName As System.Windows.Forms.Label
    Friend WithEvents LblCurrencyCode As System.Windows.Forms.Label
    Friend WithEvents lblDistDefBank As System.Windows.Forms.Label
    Friend WithEvents lblDedicatedBank As System.Windows.Forms.Label
    Friend WithEvents lblBankFlag As System.Windows.Forms.Label
    Friend WithEvents lblDefBankLoc As System.Windows.Forms.Label
    Friend WithEvents lblDefBankFor As System.Windows.Forms.Label
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblSubTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
End Class
