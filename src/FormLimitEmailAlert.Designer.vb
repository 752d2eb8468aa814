<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitEmailAlert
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitEmailAlert))
        Me.GrpInformation = New DevExpress.XtraEditors.GroupControl()
        Me.LblDepartment = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDepartment = New DevExpress.XtraEditors.TextEdit()
        Me.LblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LblRecipient = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRecipient = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New System.Windows.Forms.Label()
        CType(Me.GrpInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInformation.SuspendLayout()
        CType(Me.TxtDepartment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRecipient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpInformation
        '
        Me.GrpInformation.Controls.Add(Me.LblDepartment)
        Me.GrpInformation.Controls.Add(Me.TxtDepartment)
        Me.GrpInformation.Controls.Add(Me.LblEmail)
        Me.GrpInformation.Controls.Add(Me.TxtEmail)
        Me.GrpInformation.Controls.Add(Me.LblRecipient)
        Me.GrpInformation.Controls.Add(Me.TxtRecipient)
        Me.GrpInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpInformation.Location = New System.Drawing.Point(0, 50)
        Me.GrpInformation.Name = "GrpInformation"
        Me.GrpInformation.Size = New System.Drawing.Size(434, 136)
        Me.GrpInformation.TabIndex = 56
        Me.GrpInformation.Text = "GrpInformation"
        '
        'LblDepartment
        '
        Me.LblDepartment.Location = New System.Drawing.Point(45, 93)
        Me.LblDepartment.Name = "LblDepartment"
        Me.LblDepartment.Size = New System.Drawing.Size(70, 13)
        Me.LblDepartment.TabIndex = 16
        Me.LblDepartment.Text = "LblDepartment"
        '
        'TxtDepartment
        '
        Me.TxtDepartment.Location = New System.Drawing.Point(159, 90)
        Me.TxtDepartment.Name = "TxtDepartment"
        Me.TxtDepartment.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDepartment.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDepartment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtDepartment.Size = New System.Drawing.Size(125, 20)
        Me.TxtDepartment.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtDepartment, ConditionValidationRule1)
        '
        'LblEmail
        '
        Me.LblEmail.Location = New System.Drawing.Point(45, 67)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(37, 13)
        Me.LblEmail.TabIndex = 8
        Me.LblEmail.Text = "LblEmail"
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(159, 64)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEmail.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmail.Properties.Mask.EditMask = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
        Me.TxtEmail.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TxtEmail.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtEmail.Size = New System.Drawing.Size(250, 20)
        Me.TxtEmail.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtEmail, ConditionValidationRule2)
        '
        'LblRecipient
        '
        Me.LblRecipient.Location = New System.Drawing.Point(45, 40)
        Me.LblRecipient.Name = "LblRecipient"
        Me.LblRecipient.Size = New System.Drawing.Size(57, 13)
        Me.LblRecipient.TabIndex = 6
        Me.LblRecipient.Text = "LblRecipient"
        '
        'TxtRecipient
        '
        Me.TxtRecipient.Location = New System.Drawing.Point(159, 38)
        Me.TxtRecipient.Name = "TxtRecipient"
        Me.TxtRecipient.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRecipient.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRecipient.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtRecipient.Size = New System.Drawing.Size(125, 20)
        Me.TxtRecipient.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtRecipient, ConditionValidationRule4)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 186)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(434, 50)
        Me.PanelControl1.TabIndex = 57
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(329, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "BtnSave"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(434, 50)
        Me.PnHeader.TabIndex = 58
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
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 13)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'FormLimitEmailAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 236)
        Me.Controls.Add(Me.GrpInformation)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitEmailAlert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitEmailAlert"
        CType(Me.GrpInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInformation.ResumeLayout(False)
        Me.GrpInformation.PerformLayout()
        CType(Me.TxtDepartment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRecipient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblDepartment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDepartment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRecipient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRecipient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
