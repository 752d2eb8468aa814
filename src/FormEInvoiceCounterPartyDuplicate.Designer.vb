<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormEInvoiceCounterPartyDuplicate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEInvoiceCounterPartyDuplicate))
        Me.gcDupNew = New DevExpress.XtraEditors.GroupControl()
        Me.lblDupNewCodeStatus = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDupNewName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDupNewCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblDupNewCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblDupNewName = New DevExpress.XtraEditors.LabelControl()
        Me.Wizard = New DevExpress.XtraWizard.WizardControl()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PageDuplicate = New DevExpress.XtraWizard.WizardPage()
        Me.gcDupOrigin = New DevExpress.XtraEditors.GroupControl()
        Me.TxtDupOriName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDupOriCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblDupOriCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblDupOriName = New DevExpress.XtraEditors.LabelControl()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.gcDupNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcDupNew.SuspendLayout()
        CType(Me.TxtDupNewName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDupNewCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wizard.SuspendLayout()
        Me.PageDuplicate.SuspendLayout()
        CType(Me.gcDupOrigin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcDupOrigin.SuspendLayout()
        CType(Me.TxtDupOriName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDupOriCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcDupNew
        '
        Me.gcDupNew.Controls.Add(Me.lblDupNewCodeStatus)
        Me.gcDupNew.Controls.Add(Me.TxtDupNewName)
        Me.gcDupNew.Controls.Add(Me.TxtDupNewCode)
        Me.gcDupNew.Controls.Add(Me.LblDupNewCode)
        Me.gcDupNew.Controls.Add(Me.LblDupNewName)
        Me.gcDupNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDupNew.Location = New System.Drawing.Point(404, 0)
        Me.gcDupNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDupNew.Name = "gcDupNew"
        Me.gcDupNew.Size = New System.Drawing.Size(497, 360)
        Me.gcDupNew.TabIndex = 1
        Me.gcDupNew.Text = "gcDupTarget"
        '
        'lblDupNewCodeStatus
        '
        Me.lblDupNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblDupNewCodeStatus.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
        Me.lblDupNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDupNewCodeStatus.Appearance.Options.UseForeColor = True
        Me.lblDupNewCodeStatus.Appearance.Options.UseImage = True
        Me.lblDupNewCodeStatus.Appearance.Options.UseImageAlign = True
        Me.lblDupNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblDupNewCodeStatus.Location = New System.Drawing.Point(163, 90)
        Me.lblDupNewCodeStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDupNewCodeStatus.Name = "lblDupNewCodeStatus"
        Me.lblDupNewCodeStatus.Size = New System.Drawing.Size(24, 18)
        Me.lblDupNewCodeStatus.TabIndex = 1025
        Me.lblDupNewCodeStatus.Text = "-"
        Me.lblDupNewCodeStatus.Visible = False
        '
        'TxtDupNewName
        '
        Me.TxtDupNewName.Location = New System.Drawing.Point(163, 117)
        Me.TxtDupNewName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupNewName.Name = "TxtDupNewName"
        Me.TxtDupNewName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDupNewName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDupNewName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDupNewName.Size = New System.Drawing.Size(233, 24)
        Me.TxtDupNewName.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.TxtDupNewName, ConditionValidationRule1)
        '
        'TxtDupNewCode
        '
        Me.TxtDupNewCode.Location = New System.Drawing.Point(163, 58)
        Me.TxtDupNewCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupNewCode.Name = "TxtDupNewCode"
        Me.TxtDupNewCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDupNewCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDupNewCode.Size = New System.Drawing.Size(175, 24)
        Me.TxtDupNewCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.TxtDupNewCode, ConditionValidationRule2)
        '
        'LblDupNewCode
        '
        Me.LblDupNewCode.Location = New System.Drawing.Point(16, 62)
        Me.LblDupNewCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupNewCode.Name = "LblDupNewCode"
        Me.LblDupNewCode.Size = New System.Drawing.Size(92, 16)
        Me.LblDupNewCode.TabIndex = 1024
        Me.LblDupNewCode.Text = "LblDupNewCode"
        '
        'LblDupNewName
        '
        Me.LblDupNewName.Location = New System.Drawing.Point(16, 121)
        Me.LblDupNewName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupNewName.Name = "LblDupNewName"
        Me.LblDupNewName.Size = New System.Drawing.Size(96, 16)
        Me.LblDupNewName.TabIndex = 1022
        Me.LblDupNewName.Text = "LblDupNewName"
        '
        'Wizard
        '
        Me.Wizard.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.PageTitle.Options.UseFont = True
        Me.Wizard.Controls.Add(Me.CompletionWizardPage1)
        Me.Wizard.Controls.Add(Me.PageDuplicate)
        Me.Wizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard.HeaderImageOptions.Image = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.Wizard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Wizard.MinimumSize = New System.Drawing.Size(117, 123)
        Me.Wizard.Name = "Wizard"
        Me.Wizard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PageDuplicate, Me.CompletionWizardPage1})
        Me.Wizard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wizard.Size = New System.Drawing.Size(982, 589)
        Me.Wizard.Text = ""
        Me.Wizard.UseAcceptButton = False
        Me.Wizard.WizardStyle = DevExpress.XtraWizard.WizardStyle.WizardAero
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = "strYou have successfully completed the Counter Party Wizard"
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "strTo save the changes, click Finish"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(901, 360)
        Me.CompletionWizardPage1.Text = "strCompleting the wizard"
        '
        'PageDuplicate
        '
        Me.PageDuplicate.Controls.Add(Me.gcDupNew)
        Me.PageDuplicate.Controls.Add(Me.gcDupOrigin)
        Me.PageDuplicate.DescriptionText = ""
        Me.PageDuplicate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PageDuplicate.Name = "PageDuplicate"
        Me.PageDuplicate.Size = New System.Drawing.Size(901, 360)
        Me.PageDuplicate.Text = "PageDuplicate"
        '
        'gcDupOrigin
        '
        Me.gcDupOrigin.Controls.Add(Me.TxtDupOriName)
        Me.gcDupOrigin.Controls.Add(Me.TxtDupOriCode)
        Me.gcDupOrigin.Controls.Add(Me.LblDupOriCode)
        Me.gcDupOrigin.Controls.Add(Me.LblDupOriName)
        Me.gcDupOrigin.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcDupOrigin.Location = New System.Drawing.Point(0, 0)
        Me.gcDupOrigin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDupOrigin.Name = "gcDupOrigin"
        Me.gcDupOrigin.Size = New System.Drawing.Size(404, 360)
        Me.gcDupOrigin.TabIndex = 2
        Me.gcDupOrigin.Text = "gcDupOrigin"
        '
        'TxtDupOriName
        '
        Me.TxtDupOriName.Location = New System.Drawing.Point(150, 117)
        Me.TxtDupOriName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupOriName.Name = "TxtDupOriName"
        Me.TxtDupOriName.Properties.ReadOnly = True
        Me.TxtDupOriName.Size = New System.Drawing.Size(233, 24)
        Me.TxtDupOriName.TabIndex = 1026
        '
        'TxtDupOriCode
        '
        Me.TxtDupOriCode.Location = New System.Drawing.Point(150, 58)
        Me.TxtDupOriCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDupOriCode.Name = "TxtDupOriCode"
        Me.TxtDupOriCode.Properties.ReadOnly = True
        Me.TxtDupOriCode.Size = New System.Drawing.Size(175, 24)
        Me.TxtDupOriCode.TabIndex = 1025
        '
        'LblDupOriCode
        '
        Me.LblDupOriCode.Location = New System.Drawing.Point(16, 62)
        Me.LblDupOriCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupOriCode.Name = "LblDupOriCode"
        Me.LblDupOriCode.Size = New System.Drawing.Size(84, 16)
        Me.LblDupOriCode.TabIndex = 1024
        Me.LblDupOriCode.Text = "LblDupOriCode"
        '
        'LblDupOriName
        '
        Me.LblDupOriName.Location = New System.Drawing.Point(16, 121)
        Me.LblDupOriName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDupOriName.Name = "LblDupOriName"
        Me.LblDupOriName.Size = New System.Drawing.Size(88, 16)
        Me.LblDupOriName.TabIndex = 1022
        Me.LblDupOriName.Text = "LblDupOriName"
        '
        'FormEInvoiceCounterPartyDuplicate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 589)
        Me.Controls.Add(Me.Wizard)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormEInvoiceCounterPartyDuplicate"
        Me.Text = "FormEInvoiceCounterPartyDuplicate"
        CType(Me.gcDupNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDupNew.ResumeLayout(False)
        Me.gcDupNew.PerformLayout()
        CType(Me.TxtDupNewName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDupNewCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wizard.ResumeLayout(False)
        Me.PageDuplicate.ResumeLayout(False)
        CType(Me.gcDupOrigin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDupOrigin.ResumeLayout(False)
        Me.gcDupOrigin.PerformLayout()
        CType(Me.TxtDupOriName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDupOriCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcDupNew As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblDupNewCodeStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDupNewName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDupNewCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDupNewCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDupNewName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Wizard As DevExpress.XtraWizard.WizardControl
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents PageDuplicate As DevExpress.XtraWizard.WizardPage
    Friend WithEvents gcDupOrigin As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtDupOriName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDupOriCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDupOriCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDupOriName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
