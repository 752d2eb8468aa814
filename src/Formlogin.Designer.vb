<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLogin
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
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLogin))
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.TxtUsername = New DevExpress.XtraEditors.TextEdit()
        Me.TxtWebService = New DevExpress.XtraEditors.TextEdit()
        Me.TxtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.GcLogin = New DevExpress.XtraEditors.GroupControl()
        Me.PicWelcome = New DevExpress.XtraEditors.PictureEdit()
        Me.LblCompany = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCompany = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblSSOUsername = New DevExpress.XtraEditors.LabelControl()
        Me.LblWelcomeBack = New DevExpress.XtraEditors.LabelControl()
        Me.LblWebServices = New DevExpress.XtraEditors.LabelControl()
        Me.LblPassword = New DevExpress.XtraEditors.LabelControl()
        Me.LblUsername = New DevExpress.XtraEditors.LabelControl()
        Me.BtnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpLogin = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnLine = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicTitle = New DevExpress.XtraEditors.PictureEdit()
        Me.DvpLoginMultiCompany = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblVersion = New DevExpress.XtraEditors.LabelControl()
        Me.LblVersionValue = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TxtUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtWebService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcLogin.SuspendLayout()
        CType(Me.PicWelcome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpLoginMultiCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtUsername
        '
        Me.TxtUsername.Location = New System.Drawing.Point(174, 46)
        Me.TxtUsername.Name = "TxtUsername"
        Me.TxtUsername.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtUsername.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsername.Properties.Appearance.Options.UseBackColor = True
        Me.TxtUsername.Properties.Appearance.Options.UseFont = True
        Me.TxtUsername.Size = New System.Drawing.Size(200, 20)
        Me.TxtUsername.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpLogin.SetValidationRule(Me.TxtUsername, ConditionValidationRule1)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpLoginMultiCompany.SetValidationRule(Me.TxtUsername, ConditionValidationRule3)
        '
        'TxtWebService
        '
        Me.TxtWebService.Location = New System.Drawing.Point(174, 124)
        Me.TxtWebService.Name = "TxtWebService"
        Me.TxtWebService.Size = New System.Drawing.Size(200, 20)
        Me.TxtWebService.TabIndex = 3
        Me.TxtWebService.Visible = False
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(174, 72)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPassword.Properties.Appearance.Options.UseFont = True
        Me.TxtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(200, 20)
        Me.TxtPassword.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpLogin.SetValidationRule(Me.TxtPassword, ConditionValidationRule4)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpLoginMultiCompany.SetValidationRule(Me.TxtPassword, ConditionValidationRule2)
        '
        'GcLogin
        '
        Me.GcLogin.Appearance.BackColor = System.Drawing.Color.White
        Me.GcLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcLogin.Appearance.Options.UseBackColor = True
        Me.GcLogin.Appearance.Options.UseFont = True
        Me.GcLogin.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcLogin.AppearanceCaption.Options.UseFont = True
        Me.GcLogin.Controls.Add(Me.LblVersionValue)
        Me.GcLogin.Controls.Add(Me.LblVersion)
        Me.GcLogin.Controls.Add(Me.PicWelcome)
        Me.GcLogin.Controls.Add(Me.LblCompany)
        Me.GcLogin.Controls.Add(Me.CmbCompany)
        Me.GcLogin.Controls.Add(Me.LblSSOUsername)
        Me.GcLogin.Controls.Add(Me.LblWelcomeBack)
        Me.GcLogin.Controls.Add(Me.LblWebServices)
        Me.GcLogin.Controls.Add(Me.LblPassword)
        Me.GcLogin.Controls.Add(Me.TxtWebService)
        Me.GcLogin.Controls.Add(Me.TxtUsername)
        Me.GcLogin.Controls.Add(Me.LblUsername)
        Me.GcLogin.Controls.Add(Me.TxtPassword)
        Me.GcLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcLogin.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GcLogin.Location = New System.Drawing.Point(0, 80)
        Me.GcLogin.Name = "GcLogin"
        Me.GcLogin.Size = New System.Drawing.Size(448, 208)
        Me.GcLogin.TabIndex = 6
        Me.GcLogin.Text = "GcLogin"
        '
        'PicWelcome
        '
        Me.PicWelcome.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicWelcome.EditValue = CType(resources.GetObject("PicWelcome.EditValue"), Object)
        Me.PicWelcome.Location = New System.Drawing.Point(68, 39)
        Me.PicWelcome.Name = "PicWelcome"
        Me.PicWelcome.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicWelcome.Properties.Appearance.Options.UseBackColor = True
        Me.PicWelcome.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicWelcome.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicWelcome.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PicWelcome.Size = New System.Drawing.Size(85, 85)
        Me.PicWelcome.TabIndex = 114
        '
        'LblCompany
        '
        Me.LblCompany.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany.Appearance.Options.UseFont = True
        Me.LblCompany.Location = New System.Drawing.Point(83, 100)
        Me.LblCompany.Name = "LblCompany"
        Me.LblCompany.Size = New System.Drawing.Size(58, 13)
        Me.LblCompany.TabIndex = 118
        Me.LblCompany.Text = "LblCompany"
        Me.LblCompany.Visible = False
        '
        'CmbCompany
        '
        Me.CmbCompany.EditValue = ""
        Me.CmbCompany.Location = New System.Drawing.Point(174, 98)
        Me.CmbCompany.Name = "CmbCompany"
        Me.CmbCompany.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCompany.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCompany.Size = New System.Drawing.Size(100, 20)
        Me.CmbCompany.TabIndex = 2
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpLoginMultiCompany.SetValidationRule(Me.CmbCompany, ConditionValidationRule5)
        Me.CmbCompany.Visible = False
        '
        'LblSSOUsername
        '
        Me.LblSSOUsername.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LblSSOUsername.Appearance.Options.UseFont = True
        Me.LblSSOUsername.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblSSOUsername.Location = New System.Drawing.Point(217, 68)
        Me.LblSSOUsername.Name = "LblSSOUsername"
        Me.LblSSOUsername.Size = New System.Drawing.Size(206, 26)
        Me.LblSSOUsername.TabIndex = 113
        Me.LblSSOUsername.Text = "LblSSOUsername"
        Me.LblSSOUsername.Visible = False
        '
        'LblWelcomeBack
        '
        Me.LblWelcomeBack.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LblWelcomeBack.Appearance.Options.UseFont = True
        Me.LblWelcomeBack.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblWelcomeBack.Location = New System.Drawing.Point(217, 42)
        Me.LblWelcomeBack.Name = "LblWelcomeBack"
        Me.LblWelcomeBack.Size = New System.Drawing.Size(206, 26)
        Me.LblWelcomeBack.TabIndex = 112
        Me.LblWelcomeBack.Text = "LblWelcomeBack"
        Me.LblWelcomeBack.Visible = False
        '
        'LblWebServices
        '
        Me.LblWebServices.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWebServices.Appearance.Options.UseFont = True
        Me.LblWebServices.Location = New System.Drawing.Point(83, 126)
        Me.LblWebServices.Name = "LblWebServices"
        Me.LblWebServices.Size = New System.Drawing.Size(75, 13)
        Me.LblWebServices.TabIndex = 15
        Me.LblWebServices.Text = "LblWebServices"
        Me.LblWebServices.Visible = False
        '
        'LblPassword
        '
        Me.LblPassword.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPassword.Appearance.Options.UseFont = True
        Me.LblPassword.Location = New System.Drawing.Point(83, 74)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(59, 13)
        Me.LblPassword.TabIndex = 1
        Me.LblPassword.Text = "LblPassword"
        '
        'LblUsername
        '
        Me.LblUsername.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsername.Appearance.Options.UseFont = True
        Me.LblUsername.Location = New System.Drawing.Point(83, 48)
        Me.LblUsername.Name = "LblUsername"
        Me.LblUsername.Size = New System.Drawing.Size(61, 13)
        Me.LblUsername.TabIndex = 0
        Me.LblUsername.Text = "LblUsername"
        '
        'BtnLogin
        '
        Me.BtnLogin.ImageOptions.Image = CType(resources.GetObject("BtnLogin.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnLogin.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnLogin.Location = New System.Drawing.Point(343, 5)
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(100, 40)
        Me.BtnLogin.TabIndex = 7
        Me.BtnLogin.Text = "BtnLogin"
        '
        'PnLine
        '
        Me.PnLine.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.PnLine.Appearance.Options.UseBackColor = True
        Me.PnLine.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnLine.Location = New System.Drawing.Point(0, 75)
        Me.PnLine.Name = "PnLine"
        Me.PnLine.Size = New System.Drawing.Size(448, 5)
        Me.PnLine.TabIndex = 7
        '
        'PnHeader
        '
        Me.PnHeader.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PnHeader.Appearance.Options.UseBackColor = True
        Me.PnHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnHeader.Controls.Add(Me.PicTitle)
        Me.PnHeader.Controls.Add(Me.PnLine)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(448, 80)
        Me.PnHeader.TabIndex = 111
        '
        'PicTitle
        '
        Me.PicTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicTitle.EditValue = My.Resources.Fendaren_Company_Logo
        Me.PicTitle.Location = New System.Drawing.Point(9, 15)
        Me.PicTitle.Name = "PicTitle"
        Me.PicTitle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicTitle.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicTitle.Size = New System.Drawing.Size(230, 45)
        Me.PicTitle.TabIndex = 2
        '
        'DvpLoginMultiCompany
        '
        Me.DvpLoginMultiCompany.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnFooter
        '
        Me.PnFooter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PnFooter.Appearance.Options.UseBackColor = True
        Me.PnFooter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnFooter.Controls.Add(Me.BtnLogin)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 288)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(448, 50)
        Me.PnFooter.TabIndex = 110
        '
        'LblVersion
        '
        Me.LblVersion.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersion.Appearance.Options.UseFont = True
        Me.LblVersion.Location = New System.Drawing.Point(83, 150)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(39, 13)
        Me.LblVersion.TabIndex = 119
        Me.LblVersion.Text = "Version:"
        Me.LblVersion.Visible = False
        '
        'LblVersionValue
        '
        Me.LblVersionValue.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersionValue.Appearance.Options.UseFont = True
        Me.LblVersionValue.Location = New System.Drawing.Point(173, 150)
        Me.LblVersionValue.Name = "LblVersionValue"
        Me.LblVersionValue.Size = New System.Drawing.Size(4, 13)
        Me.LblVersionValue.TabIndex = 120
        Me.LblVersionValue.Text = "-"
        Me.LblVersionValue.Visible = False
        '
        'FormLogin
        '
        Me.AcceptButton = Me.BtnLogin
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(448, 338)
        Me.Controls.Add(Me.GcLogin)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormLogin.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLogin"
        CType(Me.TxtUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtWebService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcLogin.ResumeLayout(False)
        Me.GcLogin.PerformLayout()
        CType(Me.PicWelcome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        CType(Me.PicTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpLoginMultiCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TxtUsername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtWebService As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GcLogin As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblWebServices As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPassword As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpLogin As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnLine As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicTitle As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblWelcomeBack As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSSOUsername As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicWelcome As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblCompany As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCompany As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DvpLoginMultiCompany As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Private WithEvents BtnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblVersionValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVersion As DevExpress.XtraEditors.LabelControl
End Class
