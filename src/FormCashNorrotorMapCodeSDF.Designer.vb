<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCashNorrotorMapCodeSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCashNorrotorMapCodeSDF))
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblSource = New DevExpress.XtraEditors.LabelControl()
        Me.LblExtCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExtCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblLocalCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pFooter.Location = New System.Drawing.Point(0, 258)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(460, 55)
        Me.pFooter.TabIndex = 66
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(325, 5)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 44)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.txtStockCode)
        Me.GrpContain.Controls.Add(Me.LblSource)
        Me.GrpContain.Controls.Add(Me.LblExtCode)
        Me.GrpContain.Controls.Add(Me.TxtExtCode)
        Me.GrpContain.Controls.Add(Me.LblLocalCode)
        Me.GrpContain.Controls.Add(Me.TxtSource)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 62)
        Me.GrpContain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(460, 251)
        Me.GrpContain.TabIndex = 67
        Me.GrpContain.Text = "GrpContain"
        '
        'txtStockCode
        '
        Me.txtStockCode.Location = New System.Drawing.Point(196, 86)
        Me.txtStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Size = New System.Drawing.Size(175, 22)
        Me.txtStockCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtStockCode, ConditionValidationRule1)
        '
        'LblSource
        '
        Me.LblSource.Location = New System.Drawing.Point(65, 121)
        Me.LblSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(56, 16)
        Me.LblSource.TabIndex = 6
        Me.LblSource.Text = "LblSource"
        '
        'LblExtCode
        '
        Me.LblExtCode.Location = New System.Drawing.Point(65, 57)
        Me.LblExtCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblExtCode.Name = "LblExtCode"
        Me.LblExtCode.Size = New System.Drawing.Size(62, 16)
        Me.LblExtCode.TabIndex = 4
        Me.LblExtCode.Text = "LblExtCode"
        '
        'TxtExtCode
        '
        Me.TxtExtCode.Location = New System.Drawing.Point(196, 53)
        Me.TxtExtCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtExtCode.Name = "TxtExtCode"
        Me.TxtExtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtCode.Size = New System.Drawing.Size(175, 22)
        Me.TxtExtCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtCode, ConditionValidationRule2)
        '
        'LblLocalCode
        '
        Me.LblLocalCode.Location = New System.Drawing.Point(65, 89)
        Me.LblLocalCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblLocalCode.Name = "LblLocalCode"
        Me.LblLocalCode.Size = New System.Drawing.Size(74, 16)
        Me.LblLocalCode.TabIndex = 2
        Me.LblLocalCode.Text = "LblLocalCode"
        '
        'TxtSource
        '
        Me.TxtSource.Location = New System.Drawing.Point(196, 117)
        Me.TxtSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtSource.Name = "TxtSource"
        Me.TxtSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSource.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtSource.Properties.Items.AddRange(New Object() {"NomFund", "NomCP", "XenosFund", "XenosCP"})
        Me.TxtSource.Size = New System.Drawing.Size(175, 22)
        Me.TxtSource.TabIndex = 2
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
        Me.PnHeader.Size = New System.Drawing.Size(460, 62)
        Me.PnHeader.TabIndex = 68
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
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(83, 22)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(73, 17)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'FormCashNorrotorMapCodeSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 313)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "FormCashNorrotorMapCodeSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCashNorrotorMapCodeSDF"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExtCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblLocalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents TxtSource As DevExpress.XtraEditors.ComboBoxEdit
End Class
