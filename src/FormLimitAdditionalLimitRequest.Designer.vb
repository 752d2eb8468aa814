<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitAdditionalLimitRequest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitAdditionalLimitRequest))
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtAdditionalLimit = New DevExpress.XtraEditors.TextEdit()
        Me.CmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblAdditionalLimit = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSendRequest = New DevExpress.XtraEditors.SimpleButton()
        Me.LblComplianceAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.LblDealer = New DevExpress.XtraEditors.LabelControl()
        Me.LblType = New DevExpress.XtraEditors.LabelControl()
        Me.LblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblTransactionLimit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTransactionLimit = New DevExpress.XtraEditors.TextEdit()
        Me.TxtComplianceAssetClass = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDealer = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAdditionalLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTransactionLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'TxtAdditionalLimit
        '
        Me.TxtAdditionalLimit.Location = New System.Drawing.Point(238, 174)
        Me.TxtAdditionalLimit.Name = "TxtAdditionalLimit"
        Me.TxtAdditionalLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAdditionalLimit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAdditionalLimit.Properties.DisplayFormat.FormatString = "n"
        Me.TxtAdditionalLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtAdditionalLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAdditionalLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtAdditionalLimit.Size = New System.Drawing.Size(150, 20)
        Me.TxtAdditionalLimit.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtAdditionalLimit, ConditionValidationRule1)
        '
        'CmbType
        '
        Me.CmbType.Location = New System.Drawing.Point(238, 122)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbType.Properties.Items.AddRange(New Object() {"UNIT", "VALUE"})
        Me.CmbType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbType.Size = New System.Drawing.Size(100, 20)
        Me.CmbType.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbType, ConditionValidationRule2)
        '
        'LblAdditionalLimit
        '
        Me.LblAdditionalLimit.Location = New System.Drawing.Point(72, 177)
        Me.LblAdditionalLimit.Name = "LblAdditionalLimit"
        Me.LblAdditionalLimit.Size = New System.Drawing.Size(81, 13)
        Me.LblAdditionalLimit.TabIndex = 99
        Me.LblAdditionalLimit.Text = "LblAdditionalLimit"
        '
        'BtnSendRequest
        '
        Me.BtnSendRequest.ImageOptions.Image = CType(resources.GetObject("BtnSendRequest.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSendRequest.Location = New System.Drawing.Point(354, 5)
        Me.BtnSendRequest.Name = "BtnSendRequest"
        Me.BtnSendRequest.Size = New System.Drawing.Size(125, 40)
        Me.BtnSendRequest.TabIndex = 2
        Me.BtnSendRequest.Text = "BtnSendRequest"
        '
        'LblComplianceAssetClass
        '
        Me.LblComplianceAssetClass.Location = New System.Drawing.Point(72, 99)
        Me.LblComplianceAssetClass.Name = "LblComplianceAssetClass"
        Me.LblComplianceAssetClass.Size = New System.Drawing.Size(119, 13)
        Me.LblComplianceAssetClass.TabIndex = 99
        Me.LblComplianceAssetClass.Text = "LblComplianceAssetClass"
        '
        'LblDealer
        '
        Me.LblDealer.Location = New System.Drawing.Point(72, 73)
        Me.LblDealer.Name = "LblDealer"
        Me.LblDealer.Size = New System.Drawing.Size(44, 13)
        Me.LblDealer.TabIndex = 99
        Me.LblDealer.Text = "LblDealer"
        '
        'LblType
        '
        Me.LblType.Location = New System.Drawing.Point(72, 125)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(37, 13)
        Me.LblType.TabIndex = 102
        Me.LblType.Text = "LblType"
        '
        'LblDesc
        '
        Me.LblDesc.Location = New System.Drawing.Point(238, 200)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(182, 13)
        Me.LblDesc.TabIndex = 100
        Me.LblDesc.Text = "* Additional Limit ONLY Valid for 1 Day"
        '
        'LblTransactionLimit
        '
        Me.LblTransactionLimit.Location = New System.Drawing.Point(72, 151)
        Me.LblTransactionLimit.Name = "LblTransactionLimit"
        Me.LblTransactionLimit.Size = New System.Drawing.Size(90, 13)
        Me.LblTransactionLimit.TabIndex = 99
        Me.LblTransactionLimit.Text = "LblTransactionLimit"
        '
        'TxtTransactionLimit
        '
        Me.TxtTransactionLimit.Location = New System.Drawing.Point(238, 148)
        Me.TxtTransactionLimit.Name = "TxtTransactionLimit"
        Me.TxtTransactionLimit.Properties.ReadOnly = True
        Me.TxtTransactionLimit.Size = New System.Drawing.Size(150, 20)
        Me.TxtTransactionLimit.TabIndex = 99
        '
        'TxtComplianceAssetClass
        '
        Me.TxtComplianceAssetClass.Location = New System.Drawing.Point(238, 96)
        Me.TxtComplianceAssetClass.Name = "TxtComplianceAssetClass"
        Me.TxtComplianceAssetClass.Properties.ReadOnly = True
        Me.TxtComplianceAssetClass.Size = New System.Drawing.Size(100, 20)
        Me.TxtComplianceAssetClass.TabIndex = 99
        '
        'TxtDealer
        '
        Me.TxtDealer.Location = New System.Drawing.Point(238, 70)
        Me.TxtDealer.Name = "TxtDealer"
        Me.TxtDealer.Properties.ReadOnly = True
        Me.TxtDealer.Size = New System.Drawing.Size(100, 20)
        Me.TxtDealer.TabIndex = 99
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSendRequest)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 236)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(484, 50)
        Me.PanelControl1.TabIndex = 63
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 50)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 13)
        Me.LblTitle.TabIndex = 1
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
        'FormLimitAdditionalLimitRequest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 286)
        Me.Controls.Add(Me.LblType)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.CmbType)
        Me.Controls.Add(Me.LblDesc)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LblTransactionLimit)
        Me.Controls.Add(Me.LblDealer)
        Me.Controls.Add(Me.TxtTransactionLimit)
        Me.Controls.Add(Me.LblComplianceAssetClass)
        Me.Controls.Add(Me.TxtComplianceAssetClass)
        Me.Controls.Add(Me.TxtAdditionalLimit)
        Me.Controls.Add(Me.TxtDealer)
        Me.Controls.Add(Me.LblAdditionalLimit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitAdditionalLimitRequest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitAdditionalLimitRequest"
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAdditionalLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTransactionLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TxtAdditionalLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblAdditionalLimit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSendRequest As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblComplianceAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDealer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtComplianceAssetClass As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDealer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTransactionLimit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTransactionLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
