<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEFMMapCashCPSDF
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
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.LblCPFullName = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCPFullName = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblEFMCashCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtEFMCashCPCode = New DevExpress.XtraEditors.TextEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LblBBGTicker = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBBGTicker = New DevExpress.XtraEditors.TextEdit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.TxtCPFullName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEFMCashCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBBGTicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 375)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(611, 66)
        Me.pFooter.TabIndex = 55
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(448, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 53)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "BtnSave"
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pHeader.Controls.Add(Me.picHeader)
        Me.pHeader.Controls.Add(Me.LblSubTitle)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(611, 75)
        Me.pHeader.TabIndex = 56
        '
        'picHeader
        '
        Me.picHeader.Image = My.Resources.Resources.Fendaren_Icon_Setting
        Me.picHeader.Location = New System.Drawing.Point(38, 7)
        Me.picHeader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(60, 58)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHeader.TabIndex = 5
        Me.picHeader.TabStop = False
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubTitle.ForeColor = System.Drawing.Color.White
        Me.LblSubTitle.Location = New System.Drawing.Point(105, 26)
        Me.LblSubTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(88, 23)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.LblBBGTicker)
        Me.GrpContain.Controls.Add(Me.TxtBBGTicker)
        Me.GrpContain.Controls.Add(Me.LblCPFullName)
        Me.GrpContain.Controls.Add(Me.TxtCPFullName)
        Me.GrpContain.Controls.Add(Me.CmbCPCode)
        Me.GrpContain.Controls.Add(Me.LblCPCode)
        Me.GrpContain.Controls.Add(Me.LblEFMCashCPCode)
        Me.GrpContain.Controls.Add(Me.TxtEFMCashCPCode)
        Me.GrpContain.Controls.Add(Me.CmbStockCode)
        Me.GrpContain.Controls.Add(Me.LblStockCode)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 75)
        Me.GrpContain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(611, 300)
        Me.GrpContain.TabIndex = 57
        Me.GrpContain.Text = "GrpContain"
        '
        'LblCPFullName
        '
        Me.LblCPFullName.Location = New System.Drawing.Point(84, 187)
        Me.LblCPFullName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCPFullName.Name = "LblCPFullName"
        Me.LblCPFullName.Size = New System.Drawing.Size(106, 19)
        Me.LblCPFullName.TabIndex = 8
        Me.LblCPFullName.Text = "LblCPFullName"
        '
        'TxtCPFullName
        '
        Me.TxtCPFullName.Location = New System.Drawing.Point(260, 183)
        Me.TxtCPFullName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtCPFullName.Name = "TxtCPFullName"
        Me.TxtCPFullName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCPFullName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCPFullName.Size = New System.Drawing.Size(225, 28)
        Me.TxtCPFullName.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtCPFullName, ConditionValidationRule1)
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(260, 107)
        Me.CmbCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.PopupWidth = 525
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(225, 28)
        Me.CmbCPCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbCPCode, ConditionValidationRule2)
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(84, 111)
        Me.LblCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(76, 19)
        Me.LblCPCode.TabIndex = 6
        Me.LblCPCode.Text = "LblCPCode"
        '
        'LblEFMCashCPCode
        '
        Me.LblEFMCashCPCode.Location = New System.Drawing.Point(84, 149)
        Me.LblEFMCashCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblEFMCashCPCode.Name = "LblEFMCashCPCode"
        Me.LblEFMCashCPCode.Size = New System.Drawing.Size(139, 19)
        Me.LblEFMCashCPCode.TabIndex = 4
        Me.LblEFMCashCPCode.Text = "LblEFMCashCPCode"
        '
        'TxtEFMCashCPCode
        '
        Me.TxtEFMCashCPCode.Location = New System.Drawing.Point(260, 145)
        Me.TxtEFMCashCPCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtEFMCashCPCode.Name = "TxtEFMCashCPCode"
        Me.TxtEFMCashCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEFMCashCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEFMCashCPCode.Size = New System.Drawing.Size(225, 28)
        Me.TxtEFMCashCPCode.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtEFMCashCPCode, ConditionValidationRule3)
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(260, 69)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 525
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(225, 28)
        Me.CmbStockCode.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbStockCode, ConditionValidationRule4)
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(84, 73)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(92, 19)
        Me.LblStockCode.TabIndex = 2
        Me.LblStockCode.Text = "LblFundCode"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None
        '
        'LblBBGTicker
        '
        Me.LblBBGTicker.Location = New System.Drawing.Point(84, 223)
        Me.LblBBGTicker.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBBGTicker.Name = "LblBBGTicker"
        Me.LblBBGTicker.Size = New System.Drawing.Size(93, 19)
        Me.LblBBGTicker.TabIndex = 10
        Me.LblBBGTicker.Text = "LblBBGTicker"
        '
        'TxtBBGTicker
        '
        Me.TxtBBGTicker.Location = New System.Drawing.Point(260, 219)
        Me.TxtBBGTicker.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBBGTicker.Name = "TxtBBGTicker"
        Me.TxtBBGTicker.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtBBGTicker.Properties.Appearance.Options.UseBackColor = True
        Me.TxtBBGTicker.Size = New System.Drawing.Size(225, 28)
        Me.TxtBBGTicker.TabIndex = 4
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtBBGTicker, ConditionValidationRule5)
        '
        'FormEFMMapCashCPSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 441)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.pHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormEFMMapCashCPSDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormEFMMapCashCP"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.TxtCPFullName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEFMCashCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBBGTicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pHeader As Panel
    Friend WithEvents picHeader As PictureBox
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblEFMCashCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEFMCashCPCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCPFullName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCPFullName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblBBGTicker As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBBGTicker As DevExpress.XtraEditors.TextEdit
End Class
