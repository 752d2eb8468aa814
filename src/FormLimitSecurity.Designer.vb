<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitSecurity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitSecurity))
        Me.GrpFundGrpLimitType = New DevExpress.XtraEditors.GroupControl()
        Me.LblAttribute = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAttribute = New DevExpress.XtraEditors.TextEdit()
        Me.CmbLimitType = New FendarenControls.FendarenLookUpEdit()
        Me.LblLimitType = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpFundGrpLimitType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFundGrpLimitType.SuspendLayout()
        CType(Me.TxtAttribute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbLimitType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFundGrpLimitType
        '
        Me.GrpFundGrpLimitType.Controls.Add(Me.LblAttribute)
        Me.GrpFundGrpLimitType.Controls.Add(Me.TxtAttribute)
        Me.GrpFundGrpLimitType.Controls.Add(Me.CmbLimitType)
        Me.GrpFundGrpLimitType.Controls.Add(Me.LblLimitType)
        Me.GrpFundGrpLimitType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpFundGrpLimitType.Location = New System.Drawing.Point(0, 50)
        Me.GrpFundGrpLimitType.Name = "GrpFundGrpLimitType"
        Me.GrpFundGrpLimitType.Size = New System.Drawing.Size(434, 161)
        Me.GrpFundGrpLimitType.TabIndex = 56
        Me.GrpFundGrpLimitType.Text = "GrpFundLimitType"
        '
        'LblAttribute
        '
        Me.LblAttribute.Location = New System.Drawing.Point(65, 64)
        Me.LblAttribute.Name = "LblAttribute"
        Me.LblAttribute.Size = New System.Drawing.Size(56, 13)
        Me.LblAttribute.TabIndex = 6
        Me.LblAttribute.Text = "LblAttribute"
        '
        'TxtAttribute
        '
        Me.TxtAttribute.Location = New System.Drawing.Point(181, 62)
        Me.TxtAttribute.Name = "TxtAttribute"
        Me.TxtAttribute.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAttribute.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAttribute.Size = New System.Drawing.Size(150, 20)
        Me.TxtAttribute.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtAttribute, ConditionValidationRule1)
        '
        'CmbLimitType
        '
        Me.CmbLimitType.Location = New System.Drawing.Point(181, 37)
        Me.CmbLimitType.Name = "CmbLimitType"
        Me.CmbLimitType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLimitType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLimitType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.CmbLimitType.Properties.DropDownRows = 8
        Me.CmbLimitType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbLimitType.Properties.HotTrackItems = False
        Me.CmbLimitType.Properties.NullText = ""
        Me.CmbLimitType.Properties.PopupWidth = 350
        Me.CmbLimitType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbLimitType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbLimitType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbLimitType.Size = New System.Drawing.Size(150, 20)
        Me.CmbLimitType.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbLimitType, ConditionValidationRule2)
        '
        'LblLimitType
        '
        Me.LblLimitType.Location = New System.Drawing.Point(65, 40)
        Me.LblLimitType.Name = "LblLimitType"
        Me.LblLimitType.Size = New System.Drawing.Size(58, 13)
        Me.LblLimitType.TabIndex = 4
        Me.LblLimitType.Text = "LblLimitType"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 211)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(434, 50)
        Me.PnFooter.TabIndex = 57
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(329, 6)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 6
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
        'FormLimitSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 261)
        Me.Controls.Add(Me.GrpFundGrpLimitType)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitSecurity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitSecurity"
        CType(Me.GrpFundGrpLimitType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFundGrpLimitType.ResumeLayout(False)
        Me.GrpFundGrpLimitType.PerformLayout()
        CType(Me.TxtAttribute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbLimitType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFundGrpLimitType As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblAttribute As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAttribute As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbLimitType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblLimitType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
