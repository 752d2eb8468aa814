<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFAttributeSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUTFAttributeSDF))
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LblAttributeCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAttribute = New DevExpress.XtraEditors.TextEdit()
        Me.CmbAttributeCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblAttribute = New DevExpress.XtraEditors.LabelControl()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAttribute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAttributeCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.LblDescription)
        Me.GrpContain.Controls.Add(Me.TxtDescription)
        Me.GrpContain.Controls.Add(Me.LblAttributeCode)
        Me.GrpContain.Controls.Add(Me.TxtAttribute)
        Me.GrpContain.Controls.Add(Me.CmbAttributeCode)
        Me.GrpContain.Controls.Add(Me.LblAttribute)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 50)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(389, 183)
        Me.GrpContain.TabIndex = 67
        Me.GrpContain.Text = "GrpContain"
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(56, 98)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(66, 13)
        Me.LblDescription.TabIndex = 6
        Me.LblDescription.Text = "LblDescription"
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(168, 95)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDescription.Size = New System.Drawing.Size(150, 20)
        Me.TxtDescription.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtDescription, ConditionValidationRule1)
        '
        'LblAttributeCode
        '
        Me.LblAttributeCode.Location = New System.Drawing.Point(56, 46)
        Me.LblAttributeCode.Name = "LblAttributeCode"
        Me.LblAttributeCode.Size = New System.Drawing.Size(81, 13)
        Me.LblAttributeCode.TabIndex = 4
        Me.LblAttributeCode.Text = "LblAttributeCode"
        '
        'TxtAttribute
        '
        Me.TxtAttribute.Location = New System.Drawing.Point(168, 69)
        Me.TxtAttribute.Name = "TxtAttribute"
        Me.TxtAttribute.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAttribute.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAttribute.Size = New System.Drawing.Size(150, 20)
        Me.TxtAttribute.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtAttribute, ConditionValidationRule2)
        '
        'CmbAttributeCode
        '
        Me.CmbAttributeCode.Location = New System.Drawing.Point(168, 43)
        Me.CmbAttributeCode.Name = "CmbAttributeCode"
        Me.CmbAttributeCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAttributeCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAttributeCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbAttributeCode.Properties.DropDownRows = 8
        Me.CmbAttributeCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAttributeCode.Properties.HotTrackItems = False
        Me.CmbAttributeCode.Properties.NullText = ""
        Me.CmbAttributeCode.Properties.PopupWidth = 350
        Me.CmbAttributeCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAttributeCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAttributeCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAttributeCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbAttributeCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbAttributeCode, ConditionValidationRule3)
        '
        'LblAttribute
        '
        Me.LblAttribute.Location = New System.Drawing.Point(56, 72)
        Me.LblAttribute.Name = "LblAttribute"
        Me.LblAttribute.Size = New System.Drawing.Size(56, 13)
        Me.LblAttribute.TabIndex = 2
        Me.LblAttribute.Text = "LblAttribute"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 233)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(389, 45)
        Me.pFooter.TabIndex = 66
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(279, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 36)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(389, 50)
        Me.PnHeader.TabIndex = 68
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
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(71, 18)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(72, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "Attribute SDF"
        '
        'FormUTFAttributeSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 278)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "FormUTFAttributeSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUTFAttributeSDF"
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAttribute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAttributeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblAttributeCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAttribute As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbAttributeCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblAttribute As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As System.Windows.Forms.Label
End Class
