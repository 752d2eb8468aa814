<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDiminutionPctEntry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDiminutionPctEntry))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpInput = New DevExpress.XtraEditors.GroupControl()
        Me.LblSecured = New DevExpress.XtraEditors.LabelControl()
        Me.LblStage = New DevExpress.XtraEditors.LabelControl()
        Me.ceLGDRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cePDRate = New DevExpress.XtraEditors.CalcEdit()
        Me.CmbRank = New FendarenControls.FendarenLookUpEdit()
        Me.LblLGDRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblPDRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblRank = New DevExpress.XtraEditors.LabelControl()
        Me.DtDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgency = New FendarenControls.FendarenLookUpEdit()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtStage = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecured = New DevExpress.XtraEditors.TextEdit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInput.SuspendLayout()
        CType(Me.ceLGDRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePDRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecured.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(448, 62)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.Settlement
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
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 348)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(448, 62)
        Me.pFooter.TabIndex = 65
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(325, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpInput
        '
        Me.GrpInput.Controls.Add(Me.TxtSecured)
        Me.GrpInput.Controls.Add(Me.TxtStage)
        Me.GrpInput.Controls.Add(Me.LblSecured)
        Me.GrpInput.Controls.Add(Me.LblStage)
        Me.GrpInput.Controls.Add(Me.ceLGDRate)
        Me.GrpInput.Controls.Add(Me.cePDRate)
        Me.GrpInput.Controls.Add(Me.CmbRank)
        Me.GrpInput.Controls.Add(Me.LblLGDRate)
        Me.GrpInput.Controls.Add(Me.LblPDRate)
        Me.GrpInput.Controls.Add(Me.LblRank)
        Me.GrpInput.Controls.Add(Me.DtDate)
        Me.GrpInput.Controls.Add(Me.LblDate)
        Me.GrpInput.Controls.Add(Me.LblAgency)
        Me.GrpInput.Controls.Add(Me.CmbAgency)
        Me.GrpInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpInput.Location = New System.Drawing.Point(0, 62)
        Me.GrpInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpInput.Name = "GrpInput"
        Me.GrpInput.Size = New System.Drawing.Size(448, 286)
        Me.GrpInput.TabIndex = 66
        Me.GrpInput.Text = "GrpInput"
        '
        'LblSecured
        '
        Me.LblSecured.Location = New System.Drawing.Point(76, 147)
        Me.LblSecured.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSecured.Name = "LblSecured"
        Me.LblSecured.Size = New System.Drawing.Size(63, 16)
        Me.LblSecured.TabIndex = 39
        Me.LblSecured.Text = "LblSecured"
        '
        'LblStage
        '
        Me.LblStage.Location = New System.Drawing.Point(76, 115)
        Me.LblStage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStage.Name = "LblStage"
        Me.LblStage.Size = New System.Drawing.Size(49, 16)
        Me.LblStage.TabIndex = 38
        Me.LblStage.Text = "LblStage"
        '
        'ceLGDRate
        '
        Me.ceLGDRate.Location = New System.Drawing.Point(211, 240)
        Me.ceLGDRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ceLGDRate.Name = "ceLGDRate"
        Me.ceLGDRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ceLGDRate.Properties.Appearance.Options.UseBackColor = True
        Me.ceLGDRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ceLGDRate.Size = New System.Drawing.Size(146, 22)
        Me.ceLGDRate.TabIndex = 6
        '
        'cePDRate
        '
        Me.cePDRate.Location = New System.Drawing.Point(211, 208)
        Me.cePDRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cePDRate.Name = "cePDRate"
        Me.cePDRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cePDRate.Properties.Appearance.Options.UseBackColor = True
        Me.cePDRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cePDRate.Size = New System.Drawing.Size(146, 22)
        Me.cePDRate.TabIndex = 5
        '
        'CmbRank
        '
        Me.CmbRank.Location = New System.Drawing.Point(211, 176)
        Me.CmbRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbRank.Name = "CmbRank"
        Me.CmbRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRank.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbRank.Properties.DropDownRows = 8
        Me.CmbRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbRank.Properties.HotTrackItems = False
        Me.CmbRank.Properties.NullText = ""
        Me.CmbRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbRank.Size = New System.Drawing.Size(146, 22)
        Me.CmbRank.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbRank, ConditionValidationRule1)
        '
        'LblLGDRate
        '
        Me.LblLGDRate.Location = New System.Drawing.Point(76, 243)
        Me.LblLGDRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblLGDRate.Name = "LblLGDRate"
        Me.LblLGDRate.Size = New System.Drawing.Size(64, 16)
        Me.LblLGDRate.TabIndex = 33
        Me.LblLGDRate.Text = "LblLGDRate"
        '
        'LblPDRate
        '
        Me.LblPDRate.Location = New System.Drawing.Point(76, 211)
        Me.LblPDRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblPDRate.Name = "LblPDRate"
        Me.LblPDRate.Size = New System.Drawing.Size(57, 16)
        Me.LblPDRate.TabIndex = 32
        Me.LblPDRate.Text = "LblPDRate"
        '
        'LblRank
        '
        Me.LblRank.Location = New System.Drawing.Point(76, 179)
        Me.LblRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblRank.Name = "LblRank"
        Me.LblRank.Size = New System.Drawing.Size(45, 16)
        Me.LblRank.TabIndex = 31
        Me.LblRank.Text = "LblRank"
        '
        'DtDate
        '
        Me.DtDate.EditValue = Nothing
        Me.DtDate.Location = New System.Drawing.Point(211, 48)
        Me.DtDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtDate.Name = "DtDate"
        Me.DtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.DtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtDate.Size = New System.Drawing.Size(146, 22)
        Me.DtDate.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.DtDate, ConditionValidationRule2)
        '
        'LblDate
        '
        Me.LblDate.Location = New System.Drawing.Point(76, 52)
        Me.LblDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(42, 16)
        Me.LblDate.TabIndex = 28
        Me.LblDate.Text = "LblDate"
        '
        'LblAgency
        '
        Me.LblAgency.Location = New System.Drawing.Point(76, 84)
        Me.LblAgency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAgency.Name = "LblAgency"
        Me.LblAgency.Size = New System.Drawing.Size(57, 16)
        Me.LblAgency.TabIndex = 27
        Me.LblAgency.Text = "LblAgency"
        '
        'CmbAgency
        '
        Me.CmbAgency.Location = New System.Drawing.Point(211, 80)
        Me.CmbAgency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgency.Name = "CmbAgency"
        Me.CmbAgency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbAgency.Properties.DropDownRows = 8
        Me.CmbAgency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgency.Properties.HotTrackItems = False
        Me.CmbAgency.Properties.NullText = ""
        Me.CmbAgency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAgency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgency.Size = New System.Drawing.Size(146, 22)
        Me.CmbAgency.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbAgency, ConditionValidationRule3)
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None
        '
        'TxtStage
        '
        Me.TxtStage.Location = New System.Drawing.Point(211, 112)
        Me.TxtStage.Name = "TxtStage"
        Me.TxtStage.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtStage.Properties.Appearance.Options.UseBackColor = True
        Me.TxtStage.Size = New System.Drawing.Size(146, 22)
        Me.TxtStage.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtStage, ConditionValidationRule4)
        '
        'TxtSecured
        '
        Me.TxtSecured.Location = New System.Drawing.Point(211, 144)
        Me.TxtSecured.Name = "TxtSecured"
        Me.TxtSecured.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSecured.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSecured.Size = New System.Drawing.Size(146, 22)
        Me.TxtSecured.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtSecured, ConditionValidationRule5)
        '
        'FormDiminutionPctEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 410)
        Me.Controls.Add(Me.GrpInput)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormDiminutionPctEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormDiminutionPctEntry"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInput.ResumeLayout(False)
        Me.GrpInput.PerformLayout()
        CType(Me.ceLGDRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cePDRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecured.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpInput As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAgency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblRank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblLGDRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPDRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceLGDRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents cePDRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblSecured As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSecured As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtStage As DevExpress.XtraEditors.TextEdit
End Class
