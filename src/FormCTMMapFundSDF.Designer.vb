<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCTMMapFundSDF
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
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCTMMapFundSDF))
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.LblExtCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExtCode = New DevExpress.XtraEditors.TextEdit()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblLocalCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSourceType = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSourceType = New DevExpress.XtraEditors.TextEdit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSourceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 216)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(384, 45)
        Me.pFooter.TabIndex = 55
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(279, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 36)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "BtnSave"
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(71, 18)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(58, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.LblSourceType)
        Me.GrpContain.Controls.Add(Me.TxtSourceType)
        Me.GrpContain.Controls.Add(Me.LblExtCode)
        Me.GrpContain.Controls.Add(Me.TxtExtCode)
        Me.GrpContain.Controls.Add(Me.CmbFundCode)
        Me.GrpContain.Controls.Add(Me.LblLocalCode)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 50)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(384, 166)
        Me.GrpContain.TabIndex = 57
        Me.GrpContain.Text = "GrpContain"
        '
        'LblExtCode
        '
        Me.LblExtCode.Location = New System.Drawing.Point(56, 46)
        Me.LblExtCode.Name = "LblExtCode"
        Me.LblExtCode.Size = New System.Drawing.Size(54, 13)
        Me.LblExtCode.TabIndex = 4
        Me.LblExtCode.Text = "LblExtCode"
        '
        'TxtExtCode
        '
        Me.TxtExtCode.Location = New System.Drawing.Point(173, 43)
        Me.TxtExtCode.Name = "TxtExtCode"
        Me.TxtExtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtExtCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtCode, ConditionValidationRule3)
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(173, 95)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 350
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbFundCode, ConditionValidationRule4)
        '
        'LblLocalCode
        '
        Me.LblLocalCode.Location = New System.Drawing.Point(56, 98)
        Me.LblLocalCode.Name = "LblLocalCode"
        Me.LblLocalCode.Size = New System.Drawing.Size(62, 13)
        Me.LblLocalCode.TabIndex = 2
        Me.LblLocalCode.Text = "LblLocalCode"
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
        Me.PnHeader.Size = New System.Drawing.Size(384, 50)
        Me.PnHeader.TabIndex = 64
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
        'LblSourceType
        '
        Me.LblSourceType.Location = New System.Drawing.Point(56, 72)
        Me.LblSourceType.Name = "LblSourceType"
        Me.LblSourceType.Size = New System.Drawing.Size(70, 13)
        Me.LblSourceType.TabIndex = 6
        Me.LblSourceType.Text = "LblSourceType"
        '
        'TxtSourceType
        '
        Me.TxtSourceType.Location = New System.Drawing.Point(173, 69)
        Me.TxtSourceType.Name = "TxtSourceType"
        Me.TxtSourceType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSourceType.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSourceType.Size = New System.Drawing.Size(150, 20)
        Me.TxtSourceType.TabIndex = 1
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtSourceType, ConditionValidationRule8)
        '
        'FormCTMMapFundSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 261)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCTMMapFundSDF.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCTMMapFundSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCTMMapFundSDF"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSourceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblLocalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExtCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSourceType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSourceType As DevExpress.XtraEditors.TextEdit
End Class
