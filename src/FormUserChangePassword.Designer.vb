<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUserChangePassword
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUserChangePassword))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Me.TxtNewPass2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCurrentPw = New DevExpress.XtraEditors.TextEdit()
        Me.LblCurrentPw = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblRetypePw = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNewPass = New DevExpress.XtraEditors.TextEdit()
        Me.LblNewPw = New DevExpress.XtraEditors.LabelControl()
        Me.DvpPassword = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DvpMatch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.TxtNewPass2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrentPw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNewPass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpMatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNewPass2
        '
        Me.TxtNewPass2.Location = New System.Drawing.Point(183, 120)
        Me.TxtNewPass2.Name = "TxtNewPass2"
        Me.TxtNewPass2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNewPass2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNewPass2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPass2.Size = New System.Drawing.Size(150, 20)
        Me.TxtNewPass2.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpPassword.SetValidationRule(Me.TxtNewPass2, ConditionValidationRule1)
        '
        'TxtCurrentPw
        '
        Me.TxtCurrentPw.Location = New System.Drawing.Point(183, 71)
        Me.TxtCurrentPw.Name = "TxtCurrentPw"
        Me.TxtCurrentPw.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCurrentPw.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCurrentPw.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtCurrentPw.Size = New System.Drawing.Size(150, 20)
        Me.TxtCurrentPw.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpPassword.SetValidationRule(Me.TxtCurrentPw, ConditionValidationRule2)
        '
        'LblCurrentPw
        '
        Me.LblCurrentPw.Location = New System.Drawing.Point(52, 73)
        Me.LblCurrentPw.Name = "LblCurrentPw"
        Me.LblCurrentPw.Size = New System.Drawing.Size(64, 13)
        Me.LblCurrentPw.TabIndex = 6
        Me.LblCurrentPw.Text = "LblCurrentPw"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(279, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "BtnSave"
        '
        'LblRetypePw
        '
        Me.LblRetypePw.Location = New System.Drawing.Point(52, 122)
        Me.LblRetypePw.Name = "LblRetypePw"
        Me.LblRetypePw.Size = New System.Drawing.Size(62, 13)
        Me.LblRetypePw.TabIndex = 5
        Me.LblRetypePw.Text = "LblRetypePw"
        '
        'TxtNewPass
        '
        Me.TxtNewPass.Location = New System.Drawing.Point(183, 95)
        Me.TxtNewPass.Name = "TxtNewPass"
        Me.TxtNewPass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNewPass.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNewPass.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPass.Size = New System.Drawing.Size(150, 20)
        Me.TxtNewPass.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpPassword.SetValidationRule(Me.TxtNewPass, ConditionValidationRule3)
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.Equals
        CompareAgainstControlValidationRule1.Control = Me.TxtNewPass2
        CompareAgainstControlValidationRule1.ErrorText = "New Passwords does not Match"
        CompareAgainstControlValidationRule1.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.DvpMatch.SetValidationRule(Me.TxtNewPass, CompareAgainstControlValidationRule1)
        '
        'LblNewPw
        '
        Me.LblNewPw.Location = New System.Drawing.Point(52, 98)
        Me.LblNewPw.Name = "LblNewPw"
        Me.LblNewPw.Size = New System.Drawing.Size(48, 13)
        Me.LblNewPw.TabIndex = 2
        Me.LblNewPw.Text = "LblNewPw"
        '
        'DvpPassword
        '
        Me.DvpPassword.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'DvpMatch
        '
        Me.DvpMatch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 185)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(384, 50)
        Me.PnFooter.TabIndex = 53
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(384, 50)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormUserChangePassword
        '
        Me.AcceptButton = Me.BtnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 235)
        Me.Controls.Add(Me.TxtCurrentPw)
        Me.Controls.Add(Me.LblCurrentPw)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.LblRetypePw)
        Me.Controls.Add(Me.TxtNewPass2)
        Me.Controls.Add(Me.LblNewPw)
        Me.Controls.Add(Me.TxtNewPass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUserChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserChangePassword"
        CType(Me.TxtNewPass2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrentPw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNewPass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblRetypePw As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNewPass2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNewPass As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNewPw As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpPassword As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TxtCurrentPw As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCurrentPw As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpMatch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
