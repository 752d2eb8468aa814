<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPHMExcelColList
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
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.TxtExtUFVCol = New DevExpress.XtraEditors.TextEdit()
        Me.TxtExtStockCol = New DevExpress.XtraEditors.TextEdit()
        Me.LblExtUFVCol = New DevExpress.XtraEditors.LabelControl()
        Me.LblExtStockCol = New DevExpress.XtraEditors.LabelControl()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblExtFundCol = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExtFundCol = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.TxtExtUFVCol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExtStockCol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.TxtExtFundCol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.pHeader.Size = New System.Drawing.Size(711, 75)
        Me.pHeader.TabIndex = 57
        '
        'picHeader
        '
        Me.picHeader.Image = My.Resources.Resources.Fendaren_Icon_Setting
        Me.picHeader.Location = New System.Drawing.Point(37, 7)
        Me.picHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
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
        Me.GrpContain.Controls.Add(Me.TxtExtUFVCol)
        Me.GrpContain.Controls.Add(Me.TxtExtStockCol)
        Me.GrpContain.Controls.Add(Me.LblExtUFVCol)
        Me.GrpContain.Controls.Add(Me.LblExtStockCol)
        Me.GrpContain.Controls.Add(Me.pFooter)
        Me.GrpContain.Controls.Add(Me.LblExtFundCol)
        Me.GrpContain.Controls.Add(Me.TxtExtFundCol)
        Me.GrpContain.Controls.Add(Me.CmbCPCode)
        Me.GrpContain.Controls.Add(Me.LblCPCode)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 75)
        Me.GrpContain.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(711, 482)
        Me.GrpContain.TabIndex = 58
        Me.GrpContain.Text = "GrpContain"
        '
        'TxtExtUFVCol
        '
        Me.TxtExtUFVCol.Location = New System.Drawing.Point(335, 176)
        Me.TxtExtUFVCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtExtUFVCol.Name = "TxtExtUFVCol"
        Me.TxtExtUFVCol.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtUFVCol.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtUFVCol.Size = New System.Drawing.Size(225, 26)
        Me.TxtExtUFVCol.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtUFVCol, ConditionValidationRule1)
        '
        'TxtExtStockCol
        '
        Me.TxtExtStockCol.Location = New System.Drawing.Point(335, 140)
        Me.TxtExtStockCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtExtStockCol.Name = "TxtExtStockCol"
        Me.TxtExtStockCol.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtStockCol.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtStockCol.Size = New System.Drawing.Size(225, 26)
        Me.TxtExtStockCol.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtStockCol, ConditionValidationRule2)
        '
        'LblExtUFVCol
        '
        Me.LblExtUFVCol.Location = New System.Drawing.Point(75, 180)
        Me.LblExtUFVCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblExtUFVCol.Name = "LblExtUFVCol"
        Me.LblExtUFVCol.Size = New System.Drawing.Size(95, 19)
        Me.LblExtUFVCol.TabIndex = 58
        Me.LblExtUFVCol.Text = "LblExtUFVCol"
        '
        'LblExtStockCol
        '
        Me.LblExtStockCol.Location = New System.Drawing.Point(75, 145)
        Me.LblExtStockCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblExtStockCol.Name = "LblExtStockCol"
        Me.LblExtStockCol.Size = New System.Drawing.Size(104, 19)
        Me.LblExtStockCol.TabIndex = 57
        Me.LblExtStockCol.Text = "LblExtStockCol"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(2, 415)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(707, 65)
        Me.pFooter.TabIndex = 56
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(543, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 52)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "BtnSave"
        '
        'LblExtFundCol
        '
        Me.LblExtFundCol.Location = New System.Drawing.Point(75, 107)
        Me.LblExtFundCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblExtFundCol.Name = "LblExtFundCol"
        Me.LblExtFundCol.Size = New System.Drawing.Size(101, 19)
        Me.LblExtFundCol.TabIndex = 4
        Me.LblExtFundCol.Text = "LblExtFundCol"
        '
        'TxtExtFundCol
        '
        Me.TxtExtFundCol.Location = New System.Drawing.Point(335, 101)
        Me.TxtExtFundCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtExtFundCol.Name = "TxtExtFundCol"
        Me.TxtExtFundCol.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExtFundCol.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExtFundCol.Size = New System.Drawing.Size(225, 26)
        Me.TxtExtFundCol.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtExtFundCol, ConditionValidationRule3)
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(334, 63)
        Me.CmbCPCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.PopupWidth = 450
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbCPCode.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbCPCode, ConditionValidationRule4)
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(75, 68)
        Me.LblCPCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(76, 19)
        Me.LblCPCode.TabIndex = 2
        Me.LblCPCode.Text = "LblCPCode"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormPHMExcelColList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 557)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.pHeader)
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "FormPHMExcelColList"
        Me.Text = "FormPHMExcelColList"
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.TxtExtUFVCol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExtStockCol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.TxtExtFundCol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pHeader As Panel
    Friend WithEvents picHeader As PictureBox
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblExtFundCol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExtFundCol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtExtUFVCol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtExtStockCol As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblExtUFVCol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExtStockCol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
