<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUserInformation
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUserInformation))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Me.TxtPass1 = New DevExpress.XtraEditors.TextEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnClearPassHst = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnResetPassword = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpUserInfo = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtUserID = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.DtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.DtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.TxtPass2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.LblUserID = New DevExpress.XtraEditors.LabelControl()
        Me.LblFirstName = New DevExpress.XtraEditors.LabelControl()
        Me.LblLastName = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.LblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblMobile = New DevExpress.XtraEditors.LabelControl()
        Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.LblActive = New DevExpress.XtraEditors.LabelControl()
        Me.ChkLocked = New DevExpress.XtraEditors.CheckEdit()
        Me.LblLocked = New DevExpress.XtraEditors.LabelControl()
        Me.LblWpc = New DevExpress.XtraEditors.LabelControl()
        Me.TxtWpc = New DevExpress.XtraEditors.LabelControl()
        Me.LblLpc = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLpc = New DevExpress.XtraEditors.LabelControl()
        Me.LblLastLogin = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLastLogin = New DevExpress.XtraEditors.LabelControl()
        Me.ChkLoggedOn = New DevExpress.XtraEditors.CheckEdit()
        Me.LblLoggedOn = New DevExpress.XtraEditors.LabelControl()
        Me.GrpRole = New DevExpress.XtraEditors.GroupControl()
        Me.ChkRole = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LblPasswordExpiry = New DevExpress.XtraEditors.LabelControl()
        Me.ChkPasswordExpiry = New DevExpress.XtraEditors.CheckEdit()
        Me.LblCustomPass = New DevExpress.XtraEditors.LabelControl()
        Me.ChkCustomPass = New DevExpress.XtraEditors.CheckEdit()
        Me.LblPass2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblPass1 = New DevExpress.XtraEditors.LabelControl()
        Me.DvpPasswordCheck = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.ChkResetPass = New DevExpress.XtraEditors.CheckEdit()
        Me.LblResetPassOnNextLogin = New DevExpress.XtraEditors.LabelControl()
        Me.LblSuspend = New DevExpress.XtraEditors.LabelControl()
        Me.ChkSuspend = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkDormant = New DevExpress.XtraEditors.CheckEdit()
        Me.LblDormant = New DevExpress.XtraEditors.LabelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.TxtPass1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.DvpUserInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLastName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPass2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkLocked.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkLoggedOn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpRole, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRole.SuspendLayout()
        CType(Me.ChkRole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPasswordExpiry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCustomPass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpPasswordCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkResetPass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSuspend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDormant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtPass1
        '
        Me.TxtPass1.Location = New System.Drawing.Point(145, 428)
        Me.TxtPass1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPass1.Name = "TxtPass1"
        Me.TxtPass1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPass1.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPass1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPass1.Size = New System.Drawing.Size(100, 20)
        Me.TxtPass1.TabIndex = 15
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpPasswordCheck.SetValidationRule(Me.TxtPass1, ConditionValidationRule1)
        Me.TxtPass1.Visible = False
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnClearPassHst)
        Me.PnFooter.Controls.Add(Me.BtnResetPassword)
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 551)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(569, 50)
        Me.PnFooter.TabIndex = 19
        '
        'BtnClearPassHst
        '
        Me.BtnClearPassHst.Appearance.Options.UseTextOptions = True
        Me.BtnClearPassHst.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnClearPassHst.ImageOptions.Image = CType(resources.GetObject("BtnClearPassHst.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnClearPassHst.Location = New System.Drawing.Point(136, 5)
        Me.BtnClearPassHst.Name = "BtnClearPassHst"
        Me.BtnClearPassHst.Size = New System.Drawing.Size(125, 40)
        Me.BtnClearPassHst.TabIndex = 47
        Me.BtnClearPassHst.Text = "BtnClearPassHst"
        '
        'BtnResetPassword
        '
        Me.BtnResetPassword.ImageOptions.Image = CType(resources.GetObject("BtnResetPassword.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnResetPassword.Location = New System.Drawing.Point(5, 5)
        Me.BtnResetPassword.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnResetPassword.Name = "BtnResetPassword"
        Me.BtnResetPassword.Size = New System.Drawing.Size(125, 40)
        Me.BtnResetPassword.TabIndex = 46
        Me.BtnResetPassword.Text = "BtnResetPassword"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(464, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "BtnSave"
        '
        'DvpUserInfo
        '
        Me.DvpUserInfo.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'TxtUserID
        '
        Me.TxtUserID.Location = New System.Drawing.Point(145, 75)
        Me.TxtUserID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtUserID.Name = "TxtUserID"
        Me.TxtUserID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtUserID.Properties.Appearance.Options.UseBackColor = True
        Me.TxtUserID.Size = New System.Drawing.Size(150, 20)
        Me.TxtUserID.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpUserInfo.SetValidationRule(Me.TxtUserID, ConditionValidationRule2)
        '
        'TxtFirstName
        '
        Me.TxtFirstName.Location = New System.Drawing.Point(145, 99)
        Me.TxtFirstName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtFirstName.Name = "TxtFirstName"
        Me.TxtFirstName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFirstName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFirstName.Size = New System.Drawing.Size(100, 20)
        Me.TxtFirstName.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpUserInfo.SetValidationRule(Me.TxtFirstName, ConditionValidationRule3)
        '
        'TxtLastName
        '
        Me.TxtLastName.Location = New System.Drawing.Point(145, 123)
        Me.TxtLastName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLastName.Name = "TxtLastName"
        Me.TxtLastName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLastName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLastName.Size = New System.Drawing.Size(100, 20)
        Me.TxtLastName.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpUserInfo.SetValidationRule(Me.TxtLastName, ConditionValidationRule4)
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(145, 147)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmail.Size = New System.Drawing.Size(150, 20)
        Me.TxtEmail.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpUserInfo.SetValidationRule(Me.TxtEmail, ConditionValidationRule5)
        '
        'DtStartDate
        '
        Me.DtStartDate.EditValue = Nothing
        Me.DtStartDate.Location = New System.Drawing.Point(145, 195)
        Me.DtStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtStartDate.Name = "DtStartDate"
        Me.DtStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.DtStartDate.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DvpUserInfo.SetValidationRule(Me.DtStartDate, ConditionValidationRule6)
        '
        'DtEndDate
        '
        Me.DtEndDate.EditValue = Nothing
        Me.DtEndDate.Location = New System.Drawing.Point(145, 219)
        Me.DtEndDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtEndDate.Name = "DtEndDate"
        Me.DtEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.DtEndDate.TabIndex = 6
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.DvpUserInfo.SetValidationRule(Me.DtEndDate, ConditionValidationRule7)
        '
        'TxtPass2
        '
        Me.TxtPass2.Location = New System.Drawing.Point(145, 451)
        Me.TxtPass2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPass2.Name = "TxtPass2"
        Me.TxtPass2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPass2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPass2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPass2.Size = New System.Drawing.Size(100, 20)
        Me.TxtPass2.TabIndex = 16
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.Equals
        CompareAgainstControlValidationRule1.Control = Me.TxtPass1
        CompareAgainstControlValidationRule1.ErrorText = "The repeated password does not match"
        CompareAgainstControlValidationRule1.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DvpPasswordCheck.SetValidationRule(Me.TxtPass2, CompareAgainstControlValidationRule1)
        Me.TxtPass2.Visible = False
        '
        'TxtMobile
        '
        Me.TxtMobile.Location = New System.Drawing.Point(145, 171)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtMobile.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMobile.Size = New System.Drawing.Size(100, 20)
        Me.TxtMobile.TabIndex = 4
        '
        'LblUserID
        '
        Me.LblUserID.Location = New System.Drawing.Point(21, 78)
        Me.LblUserID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(46, 13)
        Me.LblUserID.TabIndex = 20
        Me.LblUserID.Text = "LblUserID"
        '
        'LblFirstName
        '
        Me.LblFirstName.Location = New System.Drawing.Point(21, 102)
        Me.LblFirstName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFirstName.Name = "LblFirstName"
        Me.LblFirstName.Size = New System.Drawing.Size(61, 13)
        Me.LblFirstName.TabIndex = 24
        Me.LblFirstName.Text = "LblFirstName"
        '
        'LblLastName
        '
        Me.LblLastName.Location = New System.Drawing.Point(21, 126)
        Me.LblLastName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLastName.Name = "LblLastName"
        Me.LblLastName.Size = New System.Drawing.Size(60, 13)
        Me.LblLastName.TabIndex = 25
        Me.LblLastName.Text = "LblLastName"
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(21, 150)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(37, 13)
        Me.LblEmail.TabIndex = 27
        Me.LblEmail.Text = "LblEmail"
        '
        'LblStartDate
        '
        Me.LblStartDate.Location = New System.Drawing.Point(21, 198)
        Me.LblStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(60, 13)
        Me.LblStartDate.TabIndex = 29
        Me.LblStartDate.Text = "LblStartDate"
        '
        'LblEndDate
        '
        Me.LblEndDate.Location = New System.Drawing.Point(21, 222)
        Me.LblEndDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Size = New System.Drawing.Size(54, 13)
        Me.LblEndDate.TabIndex = 30
        Me.LblEndDate.Text = "LblEndDate"
        '
        'LblMobile
        '
        Me.LblMobile.Location = New System.Drawing.Point(21, 174)
        Me.LblMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblMobile.Name = "LblMobile"
        Me.LblMobile.Size = New System.Drawing.Size(43, 13)
        Me.LblMobile.TabIndex = 32
        Me.LblMobile.Text = "LblMobile"
        '
        'ChkActive
        '
        Me.ChkActive.Location = New System.Drawing.Point(143, 243)
        Me.ChkActive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Properties.Caption = ""
        Me.ChkActive.Size = New System.Drawing.Size(64, 19)
        Me.ChkActive.TabIndex = 7
        '
        'LblActive
        '
        Me.LblActive.Location = New System.Drawing.Point(21, 246)
        Me.LblActive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblActive.Name = "LblActive"
        Me.LblActive.Size = New System.Drawing.Size(43, 13)
        Me.LblActive.TabIndex = 34
        Me.LblActive.Text = "LblActive"
        '
        'ChkLocked
        '
        Me.ChkLocked.Location = New System.Drawing.Point(143, 266)
        Me.ChkLocked.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkLocked.Name = "ChkLocked"
        Me.ChkLocked.Properties.Caption = ""
        Me.ChkLocked.Size = New System.Drawing.Size(64, 19)
        Me.ChkLocked.TabIndex = 8
        '
        'LblLocked
        '
        Me.LblLocked.Location = New System.Drawing.Point(21, 269)
        Me.LblLocked.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLocked.Name = "LblLocked"
        Me.LblLocked.Size = New System.Drawing.Size(46, 13)
        Me.LblLocked.TabIndex = 36
        Me.LblLocked.Text = "LblLocked"
        '
        'LblWpc
        '
        Me.LblWpc.Location = New System.Drawing.Point(21, 518)
        Me.LblWpc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblWpc.Name = "LblWpc"
        Me.LblWpc.Size = New System.Drawing.Size(34, 13)
        Me.LblWpc.TabIndex = 37
        Me.LblWpc.Text = "LblWpc"
        '
        'TxtWpc
        '
        Me.TxtWpc.Location = New System.Drawing.Point(143, 518)
        Me.TxtWpc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtWpc.Name = "TxtWpc"
        Me.TxtWpc.Size = New System.Drawing.Size(37, 13)
        Me.TxtWpc.TabIndex = 38
        Me.TxtWpc.Text = "TxtWpc"
        '
        'LblLpc
        '
        Me.LblLpc.Location = New System.Drawing.Point(21, 501)
        Me.LblLpc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLpc.Name = "LblLpc"
        Me.LblLpc.Size = New System.Drawing.Size(29, 13)
        Me.LblLpc.TabIndex = 39
        Me.LblLpc.Text = "LblLpc"
        '
        'TxtLpc
        '
        Me.TxtLpc.Location = New System.Drawing.Point(143, 501)
        Me.TxtLpc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLpc.Name = "TxtLpc"
        Me.TxtLpc.Size = New System.Drawing.Size(32, 13)
        Me.TxtLpc.TabIndex = 40
        Me.TxtLpc.Text = "TxtLpc"
        '
        'LblLastLogin
        '
        Me.LblLastLogin.Location = New System.Drawing.Point(21, 483)
        Me.LblLastLogin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLastLogin.Name = "LblLastLogin"
        Me.LblLastLogin.Size = New System.Drawing.Size(58, 13)
        Me.LblLastLogin.TabIndex = 41
        Me.LblLastLogin.Text = "LblLastLogin"
        '
        'TxtLastLogin
        '
        Me.TxtLastLogin.Location = New System.Drawing.Point(143, 483)
        Me.TxtLastLogin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLastLogin.Name = "TxtLastLogin"
        Me.TxtLastLogin.Size = New System.Drawing.Size(61, 13)
        Me.TxtLastLogin.TabIndex = 42
        Me.TxtLastLogin.Text = "TxtLastLogin"
        '
        'ChkLoggedOn
        '
        Me.ChkLoggedOn.Location = New System.Drawing.Point(143, 289)
        Me.ChkLoggedOn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkLoggedOn.Name = "ChkLoggedOn"
        Me.ChkLoggedOn.Properties.Caption = ""
        Me.ChkLoggedOn.Size = New System.Drawing.Size(64, 19)
        Me.ChkLoggedOn.TabIndex = 9
        '
        'LblLoggedOn
        '
        Me.LblLoggedOn.Location = New System.Drawing.Point(21, 292)
        Me.LblLoggedOn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLoggedOn.Name = "LblLoggedOn"
        Me.LblLoggedOn.Size = New System.Drawing.Size(62, 13)
        Me.LblLoggedOn.TabIndex = 44
        Me.LblLoggedOn.Text = "LblLoggedOn"
        '
        'GrpRole
        '
        Me.GrpRole.Controls.Add(Me.ChkRole)
        Me.GrpRole.Location = New System.Drawing.Point(305, 69)
        Me.GrpRole.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpRole.Name = "GrpRole"
        Me.GrpRole.Size = New System.Drawing.Size(255, 413)
        Me.GrpRole.TabIndex = 45
        Me.GrpRole.Text = "GrpRole"
        '
        'ChkRole
        '
        Me.ChkRole.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkRole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkRole.Location = New System.Drawing.Point(2, 20)
        Me.ChkRole.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkRole.Name = "ChkRole"
        Me.ChkRole.Size = New System.Drawing.Size(251, 391)
        Me.ChkRole.TabIndex = 31
        '
        'LblPasswordExpiry
        '
        Me.LblPasswordExpiry.Location = New System.Drawing.Point(21, 315)
        Me.LblPasswordExpiry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPasswordExpiry.Name = "LblPasswordExpiry"
        Me.LblPasswordExpiry.Size = New System.Drawing.Size(89, 13)
        Me.LblPasswordExpiry.TabIndex = 44
        Me.LblPasswordExpiry.Text = "LblPasswordExpiry"
        '
        'ChkPasswordExpiry
        '
        Me.ChkPasswordExpiry.Location = New System.Drawing.Point(143, 312)
        Me.ChkPasswordExpiry.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPasswordExpiry.Name = "ChkPasswordExpiry"
        Me.ChkPasswordExpiry.Properties.Caption = ""
        Me.ChkPasswordExpiry.Size = New System.Drawing.Size(64, 19)
        Me.ChkPasswordExpiry.TabIndex = 10
        '
        'LblCustomPass
        '
        Me.LblCustomPass.Location = New System.Drawing.Point(21, 407)
        Me.LblCustomPass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblCustomPass.Name = "LblCustomPass"
        Me.LblCustomPass.Size = New System.Drawing.Size(71, 13)
        Me.LblCustomPass.TabIndex = 47
        Me.LblCustomPass.Text = "LblCustomPass"
        '
        'ChkCustomPass
        '
        Me.ChkCustomPass.Location = New System.Drawing.Point(143, 404)
        Me.ChkCustomPass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkCustomPass.Name = "ChkCustomPass"
        Me.ChkCustomPass.Properties.Caption = ""
        Me.ChkCustomPass.Size = New System.Drawing.Size(64, 19)
        Me.ChkCustomPass.TabIndex = 14
        '
        'LblPass2
        '
        Me.LblPass2.Location = New System.Drawing.Point(21, 454)
        Me.LblPass2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPass2.Name = "LblPass2"
        Me.LblPass2.Size = New System.Drawing.Size(41, 13)
        Me.LblPass2.TabIndex = 52
        Me.LblPass2.Text = "LblPass2"
        Me.LblPass2.Visible = False
        '
        'LblPass1
        '
        Me.LblPass1.Location = New System.Drawing.Point(21, 431)
        Me.LblPass1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPass1.Name = "LblPass1"
        Me.LblPass1.Size = New System.Drawing.Size(41, 13)
        Me.LblPass1.TabIndex = 51
        Me.LblPass1.Text = "LblPass1"
        Me.LblPass1.Visible = False
        '
        'ChkResetPass
        '
        Me.ChkResetPass.Location = New System.Drawing.Point(143, 381)
        Me.ChkResetPass.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkResetPass.Name = "ChkResetPass"
        Me.ChkResetPass.Properties.Caption = ""
        Me.ChkResetPass.Size = New System.Drawing.Size(64, 19)
        Me.ChkResetPass.TabIndex = 13
        '
        'LblResetPassOnNextLogin
        '
        Me.LblResetPassOnNextLogin.Location = New System.Drawing.Point(21, 384)
        Me.LblResetPassOnNextLogin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblResetPassOnNextLogin.Name = "LblResetPassOnNextLogin"
        Me.LblResetPassOnNextLogin.Size = New System.Drawing.Size(125, 13)
        Me.LblResetPassOnNextLogin.TabIndex = 53
        Me.LblResetPassOnNextLogin.Text = "LblResetPassOnNextLogin"
        '
        'LblSuspend
        '
        Me.LblSuspend.Location = New System.Drawing.Point(21, 338)
        Me.LblSuspend.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSuspend.Name = "LblSuspend"
        Me.LblSuspend.Size = New System.Drawing.Size(54, 13)
        Me.LblSuspend.TabIndex = 55
        Me.LblSuspend.Text = "LblSuspend"
        '
        'ChkSuspend
        '
        Me.ChkSuspend.Location = New System.Drawing.Point(143, 335)
        Me.ChkSuspend.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkSuspend.Name = "ChkSuspend"
        Me.ChkSuspend.Properties.Caption = ""
        Me.ChkSuspend.Size = New System.Drawing.Size(64, 19)
        Me.ChkSuspend.TabIndex = 11
        '
        'ChkDormant
        '
        Me.ChkDormant.Location = New System.Drawing.Point(143, 358)
        Me.ChkDormant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkDormant.Name = "ChkDormant"
        Me.ChkDormant.Properties.Caption = ""
        Me.ChkDormant.Size = New System.Drawing.Size(64, 19)
        Me.ChkDormant.TabIndex = 12
        '
        'LblDormant
        '
        Me.LblDormant.Location = New System.Drawing.Point(21, 361)
        Me.LblDormant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDormant.Name = "LblDormant"
        Me.LblDormant.Size = New System.Drawing.Size(54, 13)
        Me.LblDormant.TabIndex = 57
        Me.LblDormant.Text = "LblDormant"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(569, 50)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 13)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormUserInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 601)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.ChkDormant)
        Me.Controls.Add(Me.LblDormant)
        Me.Controls.Add(Me.ChkSuspend)
        Me.Controls.Add(Me.LblSuspend)
        Me.Controls.Add(Me.ChkResetPass)
        Me.Controls.Add(Me.LblResetPassOnNextLogin)
        Me.Controls.Add(Me.LblPass2)
        Me.Controls.Add(Me.TxtPass2)
        Me.Controls.Add(Me.TxtPass1)
        Me.Controls.Add(Me.LblPass1)
        Me.Controls.Add(Me.ChkCustomPass)
        Me.Controls.Add(Me.LblCustomPass)
        Me.Controls.Add(Me.ChkPasswordExpiry)
        Me.Controls.Add(Me.GrpRole)
        Me.Controls.Add(Me.LblPasswordExpiry)
        Me.Controls.Add(Me.LblLoggedOn)
        Me.Controls.Add(Me.ChkLoggedOn)
        Me.Controls.Add(Me.TxtLastLogin)
        Me.Controls.Add(Me.LblLastLogin)
        Me.Controls.Add(Me.TxtLpc)
        Me.Controls.Add(Me.LblLpc)
        Me.Controls.Add(Me.TxtWpc)
        Me.Controls.Add(Me.LblWpc)
        Me.Controls.Add(Me.LblLocked)
        Me.Controls.Add(Me.ChkLocked)
        Me.Controls.Add(Me.LblActive)
        Me.Controls.Add(Me.ChkActive)
        Me.Controls.Add(Me.LblMobile)
        Me.Controls.Add(Me.TxtMobile)
        Me.Controls.Add(Me.LblEndDate)
        Me.Controls.Add(Me.DtEndDate)
        Me.Controls.Add(Me.LblStartDate)
        Me.Controls.Add(Me.DtStartDate)
        Me.Controls.Add(Me.LblEmail)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.LblLastName)
        Me.Controls.Add(Me.LblFirstName)
        Me.Controls.Add(Me.TxtLastName)
        Me.Controls.Add(Me.TxtFirstName)
        Me.Controls.Add(Me.TxtUserID)
        Me.Controls.Add(Me.LblUserID)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUserInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserInformation"
        CType(Me.TxtPass1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.DvpUserInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUserID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLastName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPass2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkLocked.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkLoggedOn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpRole, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRole.ResumeLayout(False)
        CType(Me.ChkRole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPasswordExpiry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCustomPass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpPasswordCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkResetPass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSuspend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDormant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DvpUserInfo As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnResetPassword As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblUserID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtUserID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFirstName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLastName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblActive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkLocked As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblLocked As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblWpc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtWpc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLpc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLpc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLastLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLastLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkLoggedOn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblLoggedOn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpRole As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkRole As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LblPasswordExpiry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkPasswordExpiry As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BtnClearPassHst As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblCustomPass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkCustomPass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblPass2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPass2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DvpPasswordCheck As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TxtPass1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPass1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkResetPass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblResetPassOnNextLogin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSuspend As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkSuspend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkDormant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblDormant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
