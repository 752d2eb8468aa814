<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormLimitTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitTransaction))
        Me.GrpLimitTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.lblAdditionalLimit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAdditionalLimit = New DevExpress.XtraEditors.TextEdit()
        Me.LblCheckLevelDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblCheckLevel = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCheckLevel = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.lblThreshold = New DevExpress.XtraEditors.LabelControl()
        Me.TxtThreshold = New DevExpress.XtraEditors.TextEdit()
        Me.lblActive = New DevExpress.XtraEditors.LabelControl()
        Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTransactionLimit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTransactionLimit = New DevExpress.XtraEditors.TextEdit()
        Me.CmbComplianceAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.lblCmbComplianceAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpLimitTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLimitTransaction.SuspendLayout()
        CType(Me.TxtAdditionalLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCheckLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThreshold.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTransactionLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpLimitTransaction
        '
        Me.GrpLimitTransaction.Controls.Add(Me.lblAdditionalLimit)
        Me.GrpLimitTransaction.Controls.Add(Me.TxtAdditionalLimit)
        Me.GrpLimitTransaction.Controls.Add(Me.LblCheckLevelDesc)
        Me.GrpLimitTransaction.Controls.Add(Me.lblCheckLevel)
        Me.GrpLimitTransaction.Controls.Add(Me.CmbCheckLevel)
        Me.GrpLimitTransaction.Controls.Add(Me.CmbType)
        Me.GrpLimitTransaction.Controls.Add(Me.lblType)
        Me.GrpLimitTransaction.Controls.Add(Me.lblThreshold)
        Me.GrpLimitTransaction.Controls.Add(Me.TxtThreshold)
        Me.GrpLimitTransaction.Controls.Add(Me.lblActive)
        Me.GrpLimitTransaction.Controls.Add(Me.ChkActive)
        Me.GrpLimitTransaction.Controls.Add(Me.lblTransactionLimit)
        Me.GrpLimitTransaction.Controls.Add(Me.TxtTransactionLimit)
        Me.GrpLimitTransaction.Controls.Add(Me.CmbComplianceAssetClass)
        Me.GrpLimitTransaction.Controls.Add(Me.lblCmbComplianceAssetClass)
        Me.GrpLimitTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLimitTransaction.Location = New System.Drawing.Point(0, 50)
        Me.GrpLimitTransaction.Name = "GrpLimitTransaction"
        Me.GrpLimitTransaction.Size = New System.Drawing.Size(534, 276)
        Me.GrpLimitTransaction.TabIndex = 59
        Me.GrpLimitTransaction.Text = "GrpLimitTransaction"
        '
        'lblAdditionalLimit
        '
        Me.lblAdditionalLimit.Location = New System.Drawing.Point(83, 143)
        Me.lblAdditionalLimit.Name = "lblAdditionalLimit"
        Me.lblAdditionalLimit.Size = New System.Drawing.Size(78, 13)
        Me.lblAdditionalLimit.TabIndex = 16
        Me.lblAdditionalLimit.Text = "lblAdditionalLimit"
        '
        'TxtAdditionalLimit
        '
        Me.TxtAdditionalLimit.EditValue = "0"
        Me.TxtAdditionalLimit.Location = New System.Drawing.Point(235, 140)
        Me.TxtAdditionalLimit.Name = "TxtAdditionalLimit"
        Me.TxtAdditionalLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAdditionalLimit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAdditionalLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtAdditionalLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAdditionalLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtAdditionalLimit.Size = New System.Drawing.Size(150, 20)
        Me.TxtAdditionalLimit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtAdditionalLimit, ConditionValidationRule1)
        '
        'LblCheckLevelDesc
        '
        Me.LblCheckLevelDesc.Location = New System.Drawing.Point(235, 192)
        Me.LblCheckLevelDesc.Name = "LblCheckLevelDesc"
        Me.LblCheckLevelDesc.Size = New System.Drawing.Size(90, 13)
        Me.LblCheckLevelDesc.TabIndex = 14
        Me.LblCheckLevelDesc.Text = "LblCheckLevelDesc"
        '
        'lblCheckLevel
        '
        Me.lblCheckLevel.Location = New System.Drawing.Point(83, 169)
        Me.lblCheckLevel.Name = "lblCheckLevel"
        Me.lblCheckLevel.Size = New System.Drawing.Size(64, 13)
        Me.lblCheckLevel.TabIndex = 13
        Me.lblCheckLevel.Text = "lblCheckLevel"
        '
        'CmbCheckLevel
        '
        Me.CmbCheckLevel.Location = New System.Drawing.Point(235, 166)
        Me.CmbCheckLevel.Name = "CmbCheckLevel"
        Me.CmbCheckLevel.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCheckLevel.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCheckLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CmbCheckLevel.Properties.Items.AddRange(New Object() {"0", "1", "2"})
        Me.CmbCheckLevel.Size = New System.Drawing.Size(150, 20)
        Me.CmbCheckLevel.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbCheckLevel, ConditionValidationRule2)
        '
        'CmbType
        '
        Me.CmbType.Location = New System.Drawing.Point(235, 62)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CmbType.Properties.Items.AddRange(New Object() {"UNIT", "VALUE", "NAV"})
        Me.CmbType.Size = New System.Drawing.Size(150, 20)
        Me.CmbType.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbType, ConditionValidationRule3)
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(83, 65)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(34, 13)
        Me.lblType.TabIndex = 11
        Me.lblType.Text = "lblType"
        '
        'lblThreshold
        '
        Me.lblThreshold.Location = New System.Drawing.Point(83, 116)
        Me.lblThreshold.Name = "lblThreshold"
        Me.lblThreshold.Size = New System.Drawing.Size(57, 13)
        Me.lblThreshold.TabIndex = 9
        Me.lblThreshold.Text = "lblThreshold"
        '
        'TxtThreshold
        '
        Me.TxtThreshold.EditValue = "0"
        Me.TxtThreshold.Location = New System.Drawing.Point(235, 114)
        Me.TxtThreshold.Name = "TxtThreshold"
        Me.TxtThreshold.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThreshold.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThreshold.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtThreshold.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtThreshold.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtThreshold.Size = New System.Drawing.Size(150, 20)
        Me.TxtThreshold.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtThreshold, ConditionValidationRule4)
        '
        'lblActive
        '
        Me.lblActive.Location = New System.Drawing.Point(83, 223)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Size = New System.Drawing.Size(40, 13)
        Me.lblActive.TabIndex = 7
        Me.lblActive.Text = "lblActive"
        '
        'ChkActive
        '
        Me.ChkActive.Location = New System.Drawing.Point(235, 220)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Properties.Caption = ""
        Me.ChkActive.Size = New System.Drawing.Size(22, 18)
        Me.ChkActive.TabIndex = 6
        '
        'lblTransactionLimit
        '
        Me.lblTransactionLimit.Location = New System.Drawing.Point(83, 90)
        Me.lblTransactionLimit.Name = "lblTransactionLimit"
        Me.lblTransactionLimit.Size = New System.Drawing.Size(87, 13)
        Me.lblTransactionLimit.TabIndex = 6
        Me.lblTransactionLimit.Text = "lblTransactionLimit"
        '
        'TxtTransactionLimit
        '
        Me.TxtTransactionLimit.Location = New System.Drawing.Point(235, 88)
        Me.TxtTransactionLimit.Name = "TxtTransactionLimit"
        Me.TxtTransactionLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTransactionLimit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTransactionLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TxtTransactionLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTransactionLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtTransactionLimit.Size = New System.Drawing.Size(150, 20)
        Me.TxtTransactionLimit.TabIndex = 2
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.TxtTransactionLimit, ConditionValidationRule5)
        '
        'CmbComplianceAssetClass
        '
        Me.CmbComplianceAssetClass.Location = New System.Drawing.Point(235, 36)
        Me.CmbComplianceAssetClass.Name = "CmbComplianceAssetClass"
        Me.CmbComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbComplianceAssetClass.Properties.DropDownRows = 8
        Me.CmbComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbComplianceAssetClass.Properties.HotTrackItems = False
        Me.CmbComplianceAssetClass.Properties.NullText = ""
        Me.CmbComplianceAssetClass.Properties.PopupWidth = 350
        Me.CmbComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbComplianceAssetClass.Size = New System.Drawing.Size(150, 20)
        Me.CmbComplianceAssetClass.TabIndex = 0
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.CmbComplianceAssetClass, ConditionValidationRule6)
        '
        'lblCmbComplianceAssetClass
        '
        Me.lblCmbComplianceAssetClass.Location = New System.Drawing.Point(83, 39)
        Me.lblCmbComplianceAssetClass.Name = "lblCmbComplianceAssetClass"
        Me.lblCmbComplianceAssetClass.Size = New System.Drawing.Size(137, 13)
        Me.lblCmbComplianceAssetClass.TabIndex = 4
        Me.lblCmbComplianceAssetClass.Text = "lblCmbComplianceAssetClass"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 326)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(534, 50)
        Me.PnFooter.TabIndex = 60
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(379, 6)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(534, 50)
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
        'FormLimitTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 376)
        Me.Controls.Add(Me.GrpLimitTransaction)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormLimitTransaction.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitTransaction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitTransaction"
        CType(Me.GrpLimitTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLimitTransaction.ResumeLayout(False)
        Me.GrpLimitTransaction.PerformLayout()
        CType(Me.TxtAdditionalLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCheckLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThreshold.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTransactionLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbComplianceAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpLimitTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTransactionLimit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTransactionLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbComplianceAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCmbComplianceAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblActive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblThreshold As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThreshold As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCheckLevel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCheckLevel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblCheckLevelDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdditionalLimit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAdditionalLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
