Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRLSecAgentSdf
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
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.gcSecAgent = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtContactNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.txtSecAgentName = New DevExpress.XtraEditors.TextEdit()
        Me.txtSecAgentCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecAgentName = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.dvpSecAgent = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcSecAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSecAgent.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtContactNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecAgentName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSecAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LbSubTitle)
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(719, 51)
        Me.Panel1.TabIndex = 77
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Broker
        Me.PictureBox1.Location = New System.Drawing.Point(25, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(70, 26)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(68, 13)
        Me.LbSubTitle.TabIndex = 4
        Me.LbSubTitle.Text = "HdrSecAgent"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(70, 5)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(143, 21)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "HdrRadar PortFolio"
        '
        'gcSecAgent
        '
        Me.gcSecAgent.Controls.Add(Me.PanelControl1)
        Me.gcSecAgent.Controls.Add(Me.txtContactNo)
        Me.gcSecAgent.Controls.Add(Me.txtContactPerson)
        Me.gcSecAgent.Controls.Add(Me.txtSecAgentName)
        Me.gcSecAgent.Controls.Add(Me.txtSecAgentCode)
        Me.gcSecAgent.Controls.Add(Me.lblAddress)
        Me.gcSecAgent.Controls.Add(Me.lblContactPerson)
        Me.gcSecAgent.Controls.Add(Me.lblContactNo)
        Me.gcSecAgent.Controls.Add(Me.lblSecAgentName)
        Me.gcSecAgent.Controls.Add(Me.lblSecAgentCode)
        Me.gcSecAgent.Controls.Add(Me.txtAddress)
        Me.gcSecAgent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSecAgent.Location = New System.Drawing.Point(0, 51)
        Me.gcSecAgent.Name = "gcSecAgent"
        Me.gcSecAgent.Size = New System.Drawing.Size(719, 287)
        Me.gcSecAgent.TabIndex = 78
        Me.gcSecAgent.Text = "gcSecAgent"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 217)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(715, 68)
        Me.PanelControl1.TabIndex = 77
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(551, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(81, 64)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(632, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 64)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "btnCancel"
        '
        'txtContactNo
        '
        Me.txtContactNo.Location = New System.Drawing.Point(193, 161)
        Me.txtContactNo.Name = "txtContactNo"
        Me.txtContactNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContactNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactNo.Size = New System.Drawing.Size(150, 20)
        Me.txtContactNo.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSecAgent.SetValidationRule(Me.txtContactNo, ConditionValidationRule1)
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(193, 135)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactPerson.Size = New System.Drawing.Size(337, 20)
        Me.txtContactPerson.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSecAgent.SetValidationRule(Me.txtContactPerson, ConditionValidationRule2)
        '
        'txtSecAgentName
        '
        Me.txtSecAgentName.Location = New System.Drawing.Point(191, 62)
        Me.txtSecAgentName.Name = "txtSecAgentName"
        Me.txtSecAgentName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSecAgentName.Properties.Appearance.Options.UseBackColor = True
        Me.txtSecAgentName.Size = New System.Drawing.Size(339, 20)
        Me.txtSecAgentName.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSecAgent.SetValidationRule(Me.txtSecAgentName, ConditionValidationRule3)
        '
        'txtSecAgentCode
        '
        Me.txtSecAgentCode.Location = New System.Drawing.Point(191, 37)
        Me.txtSecAgentCode.Name = "txtSecAgentCode"
        Me.txtSecAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSecAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtSecAgentCode.Size = New System.Drawing.Size(150, 20)
        Me.txtSecAgentCode.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSecAgent.SetValidationRule(Me.txtSecAgentCode, ConditionValidationRule4)
        '
        'lblAddress
        '
        Me.lblAddress.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAddress.Location = New System.Drawing.Point(38, 91)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(49, 13)
        Me.lblAddress.TabIndex = 71
        Me.lblAddress.Text = "lblAddress"
        '
        'lblContactPerson
        '
        Me.lblContactPerson.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblContactPerson.Location = New System.Drawing.Point(40, 138)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(81, 13)
        Me.lblContactPerson.TabIndex = 70
        Me.lblContactPerson.Text = "lblContactPerson"
        '
        'lblContactNo
        '
        Me.lblContactNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblContactNo.Location = New System.Drawing.Point(40, 164)
        Me.lblContactNo.Name = "lblContactNo"
        Me.lblContactNo.Size = New System.Drawing.Size(61, 13)
        Me.lblContactNo.TabIndex = 69
        Me.lblContactNo.Text = "lblContactNo"
        '
        'lblSecAgentName
        '
        Me.lblSecAgentName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSecAgentName.Location = New System.Drawing.Point(38, 65)
        Me.lblSecAgentName.Name = "lblSecAgentName"
        Me.lblSecAgentName.Size = New System.Drawing.Size(83, 13)
        Me.lblSecAgentName.TabIndex = 68
        Me.lblSecAgentName.Text = "lblSecAgentName"
        '
        'lblSecAgentCode
        '
        Me.lblSecAgentCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSecAgentCode.Location = New System.Drawing.Point(38, 40)
        Me.lblSecAgentCode.Name = "lblSecAgentCode"
        Me.lblSecAgentCode.Size = New System.Drawing.Size(81, 13)
        Me.lblSecAgentCode.TabIndex = 67
        Me.lblSecAgentCode.Text = "lblSecAgentCode"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(191, 88)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress.Size = New System.Drawing.Size(339, 41)
        Me.txtAddress.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpSecAgent.SetValidationRule(Me.txtAddress, ConditionValidationRule5)
        '
        'FormRLSecAgentSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 338)
        Me.Controls.Add(Me.gcSecAgent)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormRLSecAgentSdf"
        Me.Text = "FormRLSecAgentSdf"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcSecAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSecAgent.ResumeLayout(False)
        Me.gcSecAgent.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtContactNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecAgentName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSecAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents gcSecAgent As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactPerson As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecAgentName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSecAgentName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSecAgentCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSecAgent As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
