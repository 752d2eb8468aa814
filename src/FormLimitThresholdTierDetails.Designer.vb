<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitThresholdTierDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitThresholdTierDetails))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpTier = New DevExpress.XtraEditors.GroupControl()
        Me.ChkTriggered = New DevExpress.XtraEditors.CheckEdit()
        Me.LblTriggered = New DevExpress.XtraEditors.LabelControl()
        Me.LblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTierID = New DevExpress.XtraEditors.TextEdit()
        Me.LblTierID = New DevExpress.XtraEditors.LabelControl()
        Me.LblActive = New DevExpress.XtraEditors.LabelControl()
        Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.DvpTier = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpTier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTier.SuspendLayout()
        CType(Me.ChkTriggered.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTierID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpTier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 216)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(409, 50)
        Me.PanelControl1.TabIndex = 65
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(305, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpTier
        '
        Me.GrpTier.Controls.Add(Me.ChkTriggered)
        Me.GrpTier.Controls.Add(Me.LblTriggered)
        Me.GrpTier.Controls.Add(Me.LblAmount)
        Me.GrpTier.Controls.Add(Me.TxtAmount)
        Me.GrpTier.Controls.Add(Me.TxtTierID)
        Me.GrpTier.Controls.Add(Me.LblTierID)
        Me.GrpTier.Controls.Add(Me.LblActive)
        Me.GrpTier.Controls.Add(Me.ChkActive)
        Me.GrpTier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpTier.Location = New System.Drawing.Point(0, 50)
        Me.GrpTier.Name = "GrpTier"
        Me.GrpTier.Size = New System.Drawing.Size(409, 166)
        Me.GrpTier.TabIndex = 66
        Me.GrpTier.Text = "GrpTier"
        '
        'ChkTriggered
        '
        Me.ChkTriggered.Location = New System.Drawing.Point(174, 90)
        Me.ChkTriggered.Name = "ChkTriggered"
        Me.ChkTriggered.Properties.Caption = ""
        Me.ChkTriggered.Size = New System.Drawing.Size(22, 19)
        Me.ChkTriggered.TabIndex = 2
        '
        'LblTriggered
        '
        Me.LblTriggered.Location = New System.Drawing.Point(91, 93)
        Me.LblTriggered.Name = "LblTriggered"
        Me.LblTriggered.Size = New System.Drawing.Size(59, 13)
        Me.LblTriggered.TabIndex = 14
        Me.LblTriggered.Text = "LblTriggered"
        '
        'LblAmount
        '
        Me.LblAmount.Location = New System.Drawing.Point(91, 67)
        Me.LblAmount.Name = "LblAmount"
        Me.LblAmount.Size = New System.Drawing.Size(50, 13)
        Me.LblAmount.TabIndex = 13
        Me.LblAmount.Text = "LblAmount"
        '
        'TxtAmount
        '
        Me.TxtAmount.Location = New System.Drawing.Point(174, 64)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAmount.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAmount.Properties.DisplayFormat.FormatString = "n"
        Me.TxtAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtAmount.Properties.EditFormat.FormatString = "n"
        Me.TxtAmount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtAmount.Size = New System.Drawing.Size(150, 20)
        Me.TxtAmount.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpTier.SetValidationRule(Me.TxtAmount, ConditionValidationRule1)
        '
        'TxtTierID
        '
        Me.TxtTierID.Location = New System.Drawing.Point(174, 38)
        Me.TxtTierID.Name = "TxtTierID"
        Me.TxtTierID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTierID.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTierID.Size = New System.Drawing.Size(150, 20)
        Me.TxtTierID.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpTier.SetValidationRule(Me.TxtTierID, ConditionValidationRule2)
        '
        'LblTierID
        '
        Me.LblTierID.Location = New System.Drawing.Point(91, 41)
        Me.LblTierID.Name = "LblTierID"
        Me.LblTierID.Size = New System.Drawing.Size(42, 13)
        Me.LblTierID.TabIndex = 10
        Me.LblTierID.Text = "LblTierID"
        '
        'LblActive
        '
        Me.LblActive.Location = New System.Drawing.Point(91, 118)
        Me.LblActive.Name = "LblActive"
        Me.LblActive.Size = New System.Drawing.Size(43, 13)
        Me.LblActive.TabIndex = 9
        Me.LblActive.Text = "LblActive"
        '
        'ChkActive
        '
        Me.ChkActive.Location = New System.Drawing.Point(174, 115)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Properties.Caption = ""
        Me.ChkActive.Size = New System.Drawing.Size(22, 19)
        Me.ChkActive.TabIndex = 3
        '
        'DvpTier
        '
        Me.DvpTier.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(409, 50)
        Me.PnHeader.TabIndex = 67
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
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormLimitThresholdTierDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 266)
        Me.Controls.Add(Me.GrpTier)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitThresholdTierDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitThresholdTierDetails"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpTier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTier.ResumeLayout(False)
        Me.GrpTier.PerformLayout()
        CType(Me.ChkTriggered.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTierID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpTier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpTier As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChkTriggered As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblTriggered As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTierID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTierID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblActive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DvpTier As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit

End Class
