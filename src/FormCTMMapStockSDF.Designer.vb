<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCTMMapStockSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCTMMapStockSDF))
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.LblSource = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSource = New DevExpress.XtraEditors.TextEdit()
        Me.LblExtCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExtCode = New DevExpress.XtraEditors.TextEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblLocalCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.TxtSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 201)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(384, 45)
        Me.pFooter.TabIndex = 58
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(279, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 36)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.LblSource)
        Me.GrpContain.Controls.Add(Me.TxtSource)
        Me.GrpContain.Controls.Add(Me.LblExtCode)
        Me.GrpContain.Controls.Add(Me.TxtExtCode)
        Me.GrpContain.Controls.Add(Me.CmbStockCode)
        Me.GrpContain.Controls.Add(Me.LblLocalCode)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 50)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(384, 151)
        Me.GrpContain.TabIndex = 60
        Me.GrpContain.Text = "GrpContain"
        '
        'LblSource
        '
        Me.LblSource.Location = New System.Drawing.Point(56, 98)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(46, 13)
        Me.LblSource.TabIndex = 6
        Me.LblSource.Text = "LblSource"
        '
        'TxtSource
        '
        Me.TxtSource.Location = New System.Drawing.Point(168, 95)
        Me.TxtSource.Name = "TxtSource"
        Me.TxtSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSource.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSource.Size = New System.Drawing.Size(150, 20)
        Me.TxtSource.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtSource, ConditionValidationRule1)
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
        Me.TxtExtCode.Location = New System.Drawing.Point(168, 43)
        Me.TxtExtCode.Name = "TxtExtCode"
        Me.TxtExtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtExtCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtCode, ConditionValidationRule2)
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(168, 69)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Abort), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.[Standard]
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbStockCode, ConditionValidationRule3)
        '
        'LblLocalCode
        '
        Me.LblLocalCode.Location = New System.Drawing.Point(56, 72)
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
        Me.PnHeader.TabIndex = 65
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
        Me.LblSubTitle.Size = New System.Drawing.Size(58, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'FormCTMMapStockSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 246)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCTMMapStockSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCTMMapStockSDF"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.TxtSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblExtCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblLocalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSource As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As Label
End Class
