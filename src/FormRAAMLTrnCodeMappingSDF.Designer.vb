<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAAMLTrnCodeMappingSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAAMLTrnCodeMappingSDF))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.LblSource = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSource = New DevExpress.XtraEditors.TextEdit()
        Me.LblExtCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExtCode = New DevExpress.XtraEditors.TextEdit()
        Me.CmbTrnCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblLocalCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.TxtSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(580, 73)
        Me.PnHeader.TabIndex = 66
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(38, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(106, 26)
        Me.LblSubTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(88, 19)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.pFooter)
        Me.GrpContain.Controls.Add(Me.LblSource)
        Me.GrpContain.Controls.Add(Me.TxtSource)
        Me.GrpContain.Controls.Add(Me.LblExtCode)
        Me.GrpContain.Controls.Add(Me.TxtExtCode)
        Me.GrpContain.Controls.Add(Me.CmbTrnCode)
        Me.GrpContain.Controls.Add(Me.LblLocalCode)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 73)
        Me.GrpContain.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(580, 283)
        Me.GrpContain.TabIndex = 67
        Me.GrpContain.Text = "GrpContain"
        '
        'LblSource
        '
        Me.LblSource.Location = New System.Drawing.Point(84, 143)
        Me.LblSource.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(69, 19)
        Me.LblSource.TabIndex = 6
        Me.LblSource.Text = "LblSource"
        '
        'TxtSource
        '
        Me.TxtSource.Location = New System.Drawing.Point(252, 139)
        Me.TxtSource.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSource.Name = "TxtSource"
        Me.TxtSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSource.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSource.Size = New System.Drawing.Size(225, 26)
        Me.TxtSource.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtSource, ConditionValidationRule1)
        '
        'LblExtCode
        '
        Me.LblExtCode.Location = New System.Drawing.Point(84, 67)
        Me.LblExtCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblExtCode.Name = "LblExtCode"
        Me.LblExtCode.Size = New System.Drawing.Size(79, 19)
        Me.LblExtCode.TabIndex = 4
        Me.LblExtCode.Text = "LblExtCode"
        '
        'TxtExtCode
        '
        Me.TxtExtCode.Location = New System.Drawing.Point(252, 63)
        Me.TxtExtCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtExtCode.Name = "TxtExtCode"
        Me.TxtExtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtCode.Size = New System.Drawing.Size(225, 26)
        Me.TxtExtCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtCode, ConditionValidationRule2)
        '
        'CmbTrnCode
        '
        Me.CmbTrnCode.Location = New System.Drawing.Point(252, 101)
        Me.CmbTrnCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTrnCode.Name = "CmbTrnCode"
        Me.CmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTrnCode.Properties.DropDownRows = 8
        Me.CmbTrnCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTrnCode.Properties.HotTrackItems = False
        Me.CmbTrnCode.Properties.NullText = ""
        Me.CmbTrnCode.Properties.PopupWidth = 525
        Me.CmbTrnCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTrnCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTrnCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTrnCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbTrnCode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbTrnCode, ConditionValidationRule3)
        '
        'LblLocalCode
        '
        Me.LblLocalCode.Location = New System.Drawing.Point(84, 105)
        Me.LblLocalCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblLocalCode.Name = "LblLocalCode"
        Me.LblLocalCode.Size = New System.Drawing.Size(93, 19)
        Me.LblLocalCode.TabIndex = 2
        Me.LblLocalCode.Text = "LblLocalCode"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(2, 215)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(576, 66)
        Me.pFooter.TabIndex = 59
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(418, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 53)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'FormRAAMLTrnCodeMappingSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 356)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = My.Resources.Resources.TopCornerLogo
        Me.Name = "FormRAAMLTrnCodeMappingSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRAAMLTrnCodeMappingSDF"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.TxtSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSource As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblExtCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbTrnCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblLocalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
End Class
