<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentAttributeSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentAttributeSdf))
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
        Me.LblSortOrder = New DevExpress.XtraEditors.LabelControl()
        Me.txtSortOrder = New DevExpress.XtraEditors.TextEdit()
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
        CType(Me.txtSortOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.txtSortOrder)
        Me.GrpContain.Controls.Add(Me.LblSortOrder)
        Me.GrpContain.Controls.Add(Me.LblDescription)
        Me.GrpContain.Controls.Add(Me.TxtDescription)
        Me.GrpContain.Controls.Add(Me.LblAttributeCode)
        Me.GrpContain.Controls.Add(Me.TxtAttribute)
        Me.GrpContain.Controls.Add(Me.CmbAttributeCode)
        Me.GrpContain.Controls.Add(Me.LblAttribute)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 62)
        Me.GrpContain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(574, 208)
        Me.GrpContain.TabIndex = 70
        Me.GrpContain.Text = "GrpContain"
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(65, 121)
        Me.LblDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(79, 16)
        Me.LblDescription.TabIndex = 6
        Me.LblDescription.Text = "LblDescription"
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(196, 117)
        Me.TxtDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDescription.Size = New System.Drawing.Size(276, 22)
        Me.TxtDescription.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtDescription, ConditionValidationRule1)
        '
        'LblAttributeCode
        '
        Me.LblAttributeCode.Location = New System.Drawing.Point(65, 57)
        Me.LblAttributeCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAttributeCode.Name = "LblAttributeCode"
        Me.LblAttributeCode.Size = New System.Drawing.Size(94, 16)
        Me.LblAttributeCode.TabIndex = 4
        Me.LblAttributeCode.Text = "LblAttributeCode"
        '
        'TxtAttribute
        '
        Me.TxtAttribute.Location = New System.Drawing.Point(196, 85)
        Me.TxtAttribute.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtAttribute.Name = "TxtAttribute"
        Me.TxtAttribute.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAttribute.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAttribute.Size = New System.Drawing.Size(175, 22)
        Me.TxtAttribute.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtAttribute, ConditionValidationRule2)
        '
        'CmbAttributeCode
        '
        Me.CmbAttributeCode.Location = New System.Drawing.Point(196, 53)
        Me.CmbAttributeCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAttributeCode.Name = "CmbAttributeCode"
        Me.CmbAttributeCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAttributeCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAttributeCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbAttributeCode.Properties.DropDownRows = 8
        Me.CmbAttributeCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAttributeCode.Properties.HotTrackItems = False
        Me.CmbAttributeCode.Properties.NullText = ""
        Me.CmbAttributeCode.Properties.PopupWidth = 408
        Me.CmbAttributeCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAttributeCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAttributeCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAttributeCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbAttributeCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbAttributeCode, ConditionValidationRule3)
        '
        'LblAttribute
        '
        Me.LblAttribute.Location = New System.Drawing.Point(65, 89)
        Me.LblAttribute.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAttribute.Name = "LblAttribute"
        Me.LblAttribute.Size = New System.Drawing.Size(65, 16)
        Me.LblAttribute.TabIndex = 2
        Me.LblAttribute.Text = "LblAttribute"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 270)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(574, 84)
        Me.pFooter.TabIndex = 69
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(455, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 80)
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
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(574, 62)
        Me.PnHeader.TabIndex = 71
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(83, 22)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(130, 17)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "Agent Attribute SDF"
        '
        'LblSortOrder
        '
        Me.LblSortOrder.Location = New System.Drawing.Point(65, 154)
        Me.LblSortOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSortOrder.Name = "LblSortOrder"
        Me.LblSortOrder.Size = New System.Drawing.Size(73, 16)
        Me.LblSortOrder.TabIndex = 7
        Me.LblSortOrder.Text = "LblSortOrder"
        '
        'txtSortOrder
        '
        Me.txtSortOrder.Location = New System.Drawing.Point(196, 151)
        Me.txtSortOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSortOrder.Name = "txtSortOrder"
        Me.txtSortOrder.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSortOrder.Properties.Appearance.Options.UseBackColor = True
        Me.txtSortOrder.Size = New System.Drawing.Size(78, 22)
        Me.txtSortOrder.TabIndex = 8
        '
        'FormRAGAgentAttributeSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 354)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "FormRAGAgentAttributeSdf"
        Me.Text = "FormRAGAgentAttributeSdf"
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
        CType(Me.txtSortOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents txtSortOrder As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSortOrder As DevExpress.XtraEditors.LabelControl
End Class
