<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPBudgetWiz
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
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.GCBudgetInformation = New DevExpress.XtraEditors.GroupControl()
        Me.txtDesc = New System.Windows.Forms.RichTextBox()
        Me.txtBudgetCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtYear = New DevExpress.XtraEditors.TextEdit()
        Me.CmbAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.LblAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.LblValue = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblYear = New DevExpress.XtraEditors.LabelControl()
        Me.txtValue = New DevExpress.XtraEditors.TextEdit()
        Me.LblBudgetCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.LblGroupTitle = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGroupTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCBudgetInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCBudgetInformation.SuspendLayout()
        CType(Me.txtBudgetCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGroupTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(510, 61)
        Me.pRsOrderBanner.TabIndex = 52
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Icon_Setting
        Me.PictureBox1.Location = New System.Drawing.Point(28, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 47)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(80, 31)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(56, 13)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(80, 6)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'GCBudgetInformation
        '
        Me.GCBudgetInformation.Controls.Add(Me.txtDesc)
        Me.GCBudgetInformation.Controls.Add(Me.txtBudgetCode)
        Me.GCBudgetInformation.Controls.Add(Me.txtYear)
        Me.GCBudgetInformation.Controls.Add(Me.CmbAssetClass)
        Me.GCBudgetInformation.Controls.Add(Me.LblAssetClass)
        Me.GCBudgetInformation.Controls.Add(Me.LblDescription)
        Me.GCBudgetInformation.Controls.Add(Me.LblValue)
        Me.GCBudgetInformation.Controls.Add(Me.PanelControl1)
        Me.GCBudgetInformation.Controls.Add(Me.LblYear)
        Me.GCBudgetInformation.Controls.Add(Me.txtValue)
        Me.GCBudgetInformation.Controls.Add(Me.LblBudgetCode)
        Me.GCBudgetInformation.Controls.Add(Me.CmbCurrency)
        Me.GCBudgetInformation.Controls.Add(Me.LblGroupTitle)
        Me.GCBudgetInformation.Controls.Add(Me.TxtGroupTitle)
        Me.GCBudgetInformation.Controls.Add(Me.LblCurrency)
        Me.GCBudgetInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCBudgetInformation.Location = New System.Drawing.Point(0, 61)
        Me.GCBudgetInformation.Name = "GCBudgetInformation"
        Me.GCBudgetInformation.Size = New System.Drawing.Size(510, 328)
        Me.GCBudgetInformation.TabIndex = 54
        Me.GCBudgetInformation.Text = "GCBudgetInformation"
        '
        'txtDesc
        '
        Me.txtDesc.Location = New System.Drawing.Point(158, 167)
        Me.txtDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(285, 50)
        Me.txtDesc.TabIndex = 60
        Me.txtDesc.Text = ""
        '
        'txtBudgetCode
        '
        Me.txtBudgetCode.Location = New System.Drawing.Point(158, 33)
        Me.txtBudgetCode.Name = "txtBudgetCode"
        Me.txtBudgetCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBudgetCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBudgetCode.Size = New System.Drawing.Size(285, 20)
        Me.txtBudgetCode.TabIndex = 59
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(158, 62)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtYear.Properties.Appearance.Options.UseBackColor = True
        Me.txtYear.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtYear.Size = New System.Drawing.Size(285, 20)
        Me.txtYear.TabIndex = 58
        '
        'CmbAssetClass
        '
        Me.CmbAssetClass.Location = New System.Drawing.Point(158, 143)
        Me.CmbAssetClass.Name = "CmbAssetClass"
        Me.CmbAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbAssetClass.Properties.DropDownRows = 8
        Me.CmbAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAssetClass.Properties.HotTrackItems = False
        Me.CmbAssetClass.Properties.NullText = ""
        Me.CmbAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAssetClass.Size = New System.Drawing.Size(285, 20)
        Me.CmbAssetClass.TabIndex = 57
        '
        'LblAssetClass
        '
        Me.LblAssetClass.Location = New System.Drawing.Point(54, 151)
        Me.LblAssetClass.Name = "LblAssetClass"
        Me.LblAssetClass.Size = New System.Drawing.Size(65, 13)
        Me.LblAssetClass.TabIndex = 56
        Me.LblAssetClass.Text = "LblAssetClass"
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(54, 177)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(66, 13)
        Me.LblDescription.TabIndex = 54
        Me.LblDescription.Text = "LblDescription"
        '
        'LblValue
        '
        Me.LblValue.Location = New System.Drawing.Point(54, 226)
        Me.LblValue.Name = "LblValue"
        Me.LblValue.Size = New System.Drawing.Size(39, 13)
        Me.LblValue.TabIndex = 55
        Me.LblValue.Text = "LblValue"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 267)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(506, 59)
        Me.PanelControl1.TabIndex = 53
        '
        'BtnSave
        '
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(385, 7)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(114, 47)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'LblYear
        '
        Me.LblYear.Location = New System.Drawing.Point(54, 64)
        Me.LblYear.Name = "LblYear"
        Me.LblYear.Size = New System.Drawing.Size(35, 13)
        Me.LblYear.TabIndex = 7
        Me.LblYear.Text = "LblYear"
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(158, 221)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtValue.Size = New System.Drawing.Size(285, 20)
        Me.txtValue.TabIndex = 6
        '
        'LblBudgetCode
        '
        Me.LblBudgetCode.Location = New System.Drawing.Point(54, 36)
        Me.LblBudgetCode.Name = "LblBudgetCode"
        Me.LblBudgetCode.Size = New System.Drawing.Size(72, 13)
        Me.LblBudgetCode.TabIndex = 5
        Me.LblBudgetCode.Text = "LblBudgetCode"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(158, 119)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(285, 20)
        Me.CmbCurrency.TabIndex = 1
        '
        'LblGroupTitle
        '
        Me.LblGroupTitle.Location = New System.Drawing.Point(54, 90)
        Me.LblGroupTitle.Name = "LblGroupTitle"
        Me.LblGroupTitle.Size = New System.Drawing.Size(62, 13)
        Me.LblGroupTitle.TabIndex = 0
        Me.LblGroupTitle.Text = "LblGroupTitle"
        '
        'TxtGroupTitle
        '
        Me.TxtGroupTitle.Location = New System.Drawing.Point(158, 88)
        Me.TxtGroupTitle.Name = "TxtGroupTitle"
        Me.TxtGroupTitle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGroupTitle.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGroupTitle.Size = New System.Drawing.Size(285, 20)
        Me.TxtGroupTitle.TabIndex = 2
        '
        'LblCurrency
        '
        Me.LblCurrency.Location = New System.Drawing.Point(54, 121)
        Me.LblCurrency.Name = "LblCurrency"
        Me.LblCurrency.Size = New System.Drawing.Size(57, 13)
        Me.LblCurrency.TabIndex = 2
        Me.LblCurrency.Text = "LblCurrency"
        '
        'FormRPBudgetWiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 389)
        Me.Controls.Add(Me.GCBudgetInformation)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FormRPBudgetWiz"
        Me.Text = "FormRPBudgetWiz"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCBudgetInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GCBudgetInformation.ResumeLayout(False)
        Me.GCBudgetInformation.PerformLayout()
        CType(Me.txtBudgetCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGroupTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents GCBudgetInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblYear As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblBudgetCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblGroupTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGroupTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesc As RichTextBox
    Friend WithEvents txtBudgetCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbAssetClass As FendarenControls.FendarenLookUpEdit
End Class
