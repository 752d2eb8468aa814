<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRBBndImpairment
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
        Me.cboType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblImpairmentType = New DevExpress.XtraEditors.LabelControl()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblRealisedGain = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRealisedGain = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.LblUnitFaceValue = New DevExpress.XtraEditors.LabelControl()
        Me.gcFreezeInfo = New DevExpress.XtraEditors.GroupControl()
        Me.CalcCost = New DevExpress.XtraEditors.CalcEdit()
        Me.LblCost = New DevExpress.XtraEditors.LabelControl()
        Me.dtpImpairDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblImpairtmentDate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcProceed = New DevExpress.XtraEditors.CalcEdit()
        Me.LblProceed = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSaveImpair = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelImpair = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRealisedGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFreezeInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFreezeInfo.SuspendLayout()
        CType(Me.CalcCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(284, 31)
        Me.cboType.Name = "cboType"
        Me.cboType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboType.Properties.Items.AddRange(New Object() {"Unrealised Impairment", "Recovered Impairment"})
        Me.cboType.Size = New System.Drawing.Size(150, 20)
        Me.cboType.TabIndex = 1
        '
        'LblImpairmentType
        '
        Me.LblImpairmentType.Location = New System.Drawing.Point(159, 34)
        Me.LblImpairmentType.Name = "LblImpairmentType"
        Me.LblImpairmentType.Size = New System.Drawing.Size(91, 13)
        Me.LblImpairmentType.TabIndex = 40
        Me.LblImpairmentType.Text = "LblImpairmentType"
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(646, 56)
        Me.pRsOrderBanner.TabIndex = 42
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(218, 28)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(68, 16)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(217, 9)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(66, 19)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(211, 56)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'LblRealisedGain
        '
        Me.LblRealisedGain.Location = New System.Drawing.Point(159, 173)
        Me.LblRealisedGain.Name = "LblRealisedGain"
        Me.LblRealisedGain.Size = New System.Drawing.Size(74, 13)
        Me.LblRealisedGain.TabIndex = 43
        Me.LblRealisedGain.Text = "LblRealisedGain"
        '
        'CalcRealisedGain
        '
        Me.CalcRealisedGain.Location = New System.Drawing.Point(284, 170)
        Me.CalcRealisedGain.Name = "CalcRealisedGain"
        Me.CalcRealisedGain.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRealisedGain.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcRealisedGain.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRealisedGain.Size = New System.Drawing.Size(150, 20)
        Me.CalcRealisedGain.TabIndex = 6
        '
        'CalcUnit
        '
        Me.CalcUnit.Location = New System.Drawing.Point(284, 112)
        Me.CalcUnit.Name = "CalcUnit"
        Me.CalcUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcUnit.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUnit.Size = New System.Drawing.Size(150, 20)
        Me.CalcUnit.TabIndex = 4
        '
        'LblUnitFaceValue
        '
        Me.LblUnitFaceValue.Location = New System.Drawing.Point(159, 115)
        Me.LblUnitFaceValue.Name = "LblUnitFaceValue"
        Me.LblUnitFaceValue.Size = New System.Drawing.Size(81, 13)
        Me.LblUnitFaceValue.TabIndex = 45
        Me.LblUnitFaceValue.Text = "LblUnitFaceValue"
        '
        'gcFreezeInfo
        '
        Me.gcFreezeInfo.Controls.Add(Me.CalcCost)
        Me.gcFreezeInfo.Controls.Add(Me.LblCost)
        Me.gcFreezeInfo.Controls.Add(Me.dtpImpairDate)
        Me.gcFreezeInfo.Controls.Add(Me.LblImpairtmentDate)
        Me.gcFreezeInfo.Controls.Add(Me.CalcPrice)
        Me.gcFreezeInfo.Controls.Add(Me.CalcProceed)
        Me.gcFreezeInfo.Controls.Add(Me.LblProceed)
        Me.gcFreezeInfo.Controls.Add(Me.CalcUnit)
        Me.gcFreezeInfo.Controls.Add(Me.LblUnitFaceValue)
        Me.gcFreezeInfo.Controls.Add(Me.CalcRealisedGain)
        Me.gcFreezeInfo.Controls.Add(Me.LblRealisedGain)
        Me.gcFreezeInfo.Controls.Add(Me.cboType)
        Me.gcFreezeInfo.Controls.Add(Me.LblImpairmentType)
        Me.gcFreezeInfo.Controls.Add(Me.LblPrice)
        Me.gcFreezeInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFreezeInfo.Location = New System.Drawing.Point(0, 56)
        Me.gcFreezeInfo.Name = "gcFreezeInfo"
        Me.gcFreezeInfo.Size = New System.Drawing.Size(646, 283)
        Me.gcFreezeInfo.TabIndex = 101
        Me.gcFreezeInfo.Text = "gcFreezeInfo"
        '
        'CalcCost
        '
        Me.CalcCost.Location = New System.Drawing.Point(284, 196)
        Me.CalcCost.Name = "CalcCost"
        Me.CalcCost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcCost.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcCost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCost.Size = New System.Drawing.Size(150, 20)
        Me.CalcCost.TabIndex = 67
        '
        'LblCost
        '
        Me.LblCost.Location = New System.Drawing.Point(159, 199)
        Me.LblCost.Name = "LblCost"
        Me.LblCost.Size = New System.Drawing.Size(66, 13)
        Me.LblCost.TabIndex = 68
        Me.LblCost.Text = "LabelControl1"
        '
        'dtpImpairDate
        '
        Me.dtpImpairDate.EditValue = Nothing
        Me.dtpImpairDate.Enabled = False
        Me.dtpImpairDate.Location = New System.Drawing.Point(284, 60)
        Me.dtpImpairDate.Name = "dtpImpairDate"
        Me.dtpImpairDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpImpairDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpImpairDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpImpairDate.TabIndex = 2
        '
        'LblImpairtmentDate
        '
        Me.LblImpairtmentDate.Location = New System.Drawing.Point(159, 63)
        Me.LblImpairtmentDate.Name = "LblImpairtmentDate"
        Me.LblImpairtmentDate.Size = New System.Drawing.Size(94, 13)
        Me.LblImpairtmentDate.TabIndex = 66
        Me.LblImpairtmentDate.Text = "LblImpairtmentDate"
        '
        'CalcPrice
        '
        Me.CalcPrice.Location = New System.Drawing.Point(284, 86)
        Me.CalcPrice.Name = "CalcPrice"
        Me.CalcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcPrice.Size = New System.Drawing.Size(100, 20)
        Me.CalcPrice.TabIndex = 3
        '
        'CalcProceed
        '
        Me.CalcProceed.Location = New System.Drawing.Point(284, 142)
        Me.CalcProceed.Name = "CalcProceed"
        Me.CalcProceed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcProceed.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.CalcProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcProceed.Size = New System.Drawing.Size(150, 20)
        Me.CalcProceed.TabIndex = 5
        '
        'LblProceed
        '
        Me.LblProceed.Location = New System.Drawing.Point(159, 145)
        Me.LblProceed.Name = "LblProceed"
        Me.LblProceed.Size = New System.Drawing.Size(52, 13)
        Me.LblProceed.TabIndex = 63
        Me.LblProceed.Text = "LblProceed"
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(159, 89)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(36, 13)
        Me.LblPrice.TabIndex = 2
        Me.LblPrice.Text = "LblPrice"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnSaveImpair)
        Me.PanelControl2.Controls.Add(Me.btnCancelImpair)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 279)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(646, 60)
        Me.PanelControl2.TabIndex = 103
        '
        'btnSaveImpair
        '
        Me.btnSaveImpair.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveImpair.Image = My.Resources.Resources.Save
        Me.btnSaveImpair.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveImpair.Location = New System.Drawing.Point(444, 2)
        Me.btnSaveImpair.Name = "btnSaveImpair"
        Me.btnSaveImpair.Size = New System.Drawing.Size(100, 56)
        Me.btnSaveImpair.TabIndex = 7
        Me.btnSaveImpair.Text = "btnSaveImpair"
        '
        'btnCancelImpair
        '
        Me.btnCancelImpair.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancelImpair.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnCancelImpair.Appearance.Options.UseForeColor = True
        Me.btnCancelImpair.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancelImpair.Image = My.Resources.Resources.Cancel
        Me.btnCancelImpair.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancelImpair.Location = New System.Drawing.Point(544, 2)
        Me.btnCancelImpair.Name = "btnCancelImpair"
        Me.btnCancelImpair.Size = New System.Drawing.Size(100, 56)
        Me.btnCancelImpair.TabIndex = 8
        Me.btnCancelImpair.Text = "btnCancelImpair"
        '
        'FormRBBndImpairment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 339)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.gcFreezeInfo)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRBBndImpairment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRBBndImpairment"
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcRealisedGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFreezeInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFreezeInfo.ResumeLayout(False)
        Me.gcFreezeInfo.PerformLayout()
        CType(Me.CalcCost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpImpairDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpImpairDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblImpairmentType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pRsOrderBanner As System.Windows.Forms.Panel
    Friend WithEvents LbSubTitle As System.Windows.Forms.Label
    Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents LblRealisedGain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcRealisedGain As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblUnitFaceValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcFreezeInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcProceed As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancelImpair As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveImpair As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpImpairDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblImpairtmentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CalcCost As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblCost As DevExpress.XtraEditors.LabelControl
End Class
