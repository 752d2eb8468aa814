<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockFX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockFX))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblCommCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCommCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCommNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LblCommNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFXRate = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFXNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.LblFXRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblFXNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.LblFXCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCommCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCommNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFXRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFXNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 242)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(384, 50)
        Me.PnFooter.TabIndex = 64
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(279, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(384, 50)
        Me.PnHeader.TabIndex = 65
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
        'LblCommCurrency
        '
        Me.LblCommCurrency.Location = New System.Drawing.Point(51, 79)
        Me.LblCommCurrency.Name = "LblCommCurrency"
        Me.LblCommCurrency.Size = New System.Drawing.Size(27, 13)
        Me.LblCommCurrency.TabIndex = 66
        Me.LblCommCurrency.Text = "LblCC"
        '
        'TxtCommCurrency
        '
        Me.TxtCommCurrency.Enabled = False
        Me.TxtCommCurrency.Location = New System.Drawing.Point(172, 76)
        Me.TxtCommCurrency.Name = "TxtCommCurrency"
        Me.TxtCommCurrency.Size = New System.Drawing.Size(150, 20)
        Me.TxtCommCurrency.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtCommCurrency, ConditionValidationRule1)
        '
        'TxtCommNetProceed
        '
        Me.TxtCommNetProceed.Enabled = False
        Me.TxtCommNetProceed.Location = New System.Drawing.Point(172, 102)
        Me.TxtCommNetProceed.Name = "TxtCommNetProceed"
        Me.TxtCommNetProceed.Properties.DisplayFormat.FormatString = "{0:n}"
        Me.TxtCommNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtCommNetProceed.Size = New System.Drawing.Size(150, 20)
        Me.TxtCommNetProceed.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtCommNetProceed, ConditionValidationRule2)
        '
        'LblCommNetProceed
        '
        Me.LblCommNetProceed.Location = New System.Drawing.Point(51, 105)
        Me.LblCommNetProceed.Name = "LblCommNetProceed"
        Me.LblCommNetProceed.Size = New System.Drawing.Size(20, 13)
        Me.LblCommNetProceed.TabIndex = 69
        Me.LblCommNetProceed.Text = "CNP"
        '
        'TxtFXRate
        '
        Me.TxtFXRate.Location = New System.Drawing.Point(172, 154)
        Me.TxtFXRate.Name = "TxtFXRate"
        Me.TxtFXRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFXRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFXRate.Size = New System.Drawing.Size(150, 20)
        Me.TxtFXRate.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = "This value is not valid"
        ConditionValidationRule3.Value1 = "0"
        Me.DvpSave.SetValidationRule(Me.TxtFXRate, ConditionValidationRule3)
        '
        'TxtFXNetProceed
        '
        Me.TxtFXNetProceed.Location = New System.Drawing.Point(172, 180)
        Me.TxtFXNetProceed.Name = "TxtFXNetProceed"
        Me.TxtFXNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFXNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFXNetProceed.Size = New System.Drawing.Size(150, 20)
        Me.TxtFXNetProceed.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtFXNetProceed, ConditionValidationRule4)
        '
        'LblFXRate
        '
        Me.LblFXRate.Location = New System.Drawing.Point(51, 157)
        Me.LblFXRate.Name = "LblFXRate"
        Me.LblFXRate.Size = New System.Drawing.Size(48, 13)
        Me.LblFXRate.TabIndex = 72
        Me.LblFXRate.Text = "LblFXRate"
        '
        'LblFXNetProceed
        '
        Me.LblFXNetProceed.Location = New System.Drawing.Point(51, 183)
        Me.LblFXNetProceed.Name = "LblFXNetProceed"
        Me.LblFXNetProceed.Size = New System.Drawing.Size(81, 13)
        Me.LblFXNetProceed.TabIndex = 73
        Me.LblFXNetProceed.Text = "LblFXNetProceed"
        '
        'LblFXCurrency
        '
        Me.LblFXCurrency.Location = New System.Drawing.Point(51, 131)
        Me.LblFXCurrency.Name = "LblFXCurrency"
        Me.LblFXCurrency.Size = New System.Drawing.Size(69, 13)
        Me.LblFXCurrency.TabIndex = 75
        Me.LblFXCurrency.Text = "LblFXCurrency"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(172, 128)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.PopupWidth = 350
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(150, 20)
        Me.CmbCurrency.TabIndex = 2
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbCurrency, ConditionValidationRule5)
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRadarStockFX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 292)
        Me.Controls.Add(Me.LblFXCurrency)
        Me.Controls.Add(Me.CmbCurrency)
        Me.Controls.Add(Me.LblFXNetProceed)
        Me.Controls.Add(Me.LblFXRate)
        Me.Controls.Add(Me.TxtFXNetProceed)
        Me.Controls.Add(Me.TxtFXRate)
        Me.Controls.Add(Me.LblCommNetProceed)
        Me.Controls.Add(Me.TxtCommNetProceed)
        Me.Controls.Add(Me.TxtCommCurrency)
        Me.Controls.Add(Me.LblCommCurrency)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormRadarStockFX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockFX"
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCommCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCommNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFXRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFXNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblCommCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCommCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCommNetProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCommNetProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFXRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFXNetProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFXRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFXNetProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFXCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
