<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentBaseRateSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentBaseRateSdf))
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccountCAT = New DevExpress.XtraEditors.LabelControl()
        Me.LblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcBaseRate = New DevExpress.XtraEditors.GroupControl()
        Me.LblBaseRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblComAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.cmbAccountCAT = New FendarenControls.FendarenLookUpEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.calcBaseRate = New DevExpress.XtraEditors.CalcEdit()
        Me.dtEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBaseRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcBaseRate.SuspendLayout()
        CType(Me.cmbAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccountCAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcBaseRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(525, 80)
        Me.PcHeader.TabIndex = 12
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(31, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(242, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent/Referral Base Rate SDF"
        '
        'LblAccountCAT
        '
        Me.LblAccountCAT.Location = New System.Drawing.Point(71, 130)
        Me.LblAccountCAT.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAccountCAT.Name = "LblAccountCAT"
        Me.LblAccountCAT.Size = New System.Drawing.Size(105, 16)
        Me.LblAccountCAT.TabIndex = 6
        Me.LblAccountCAT.Text = "Account Category:"
        '
        'LblEffectiveDate
        '
        Me.LblEffectiveDate.Location = New System.Drawing.Point(71, 66)
        Me.LblEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblEffectiveDate.Name = "LblEffectiveDate"
        Me.LblEffectiveDate.Size = New System.Drawing.Size(83, 16)
        Me.LblEffectiveDate.TabIndex = 7
        Me.LblEffectiveDate.Text = "Effective Date:"
        '
        'gcBaseRate
        '
        Me.gcBaseRate.Controls.Add(Me.LblBaseRate)
        Me.gcBaseRate.Controls.Add(Me.LblComAssetClass)
        Me.gcBaseRate.Controls.Add(Me.cmbAssetClass)
        Me.gcBaseRate.Controls.Add(Me.cmbAccountCAT)
        Me.gcBaseRate.Controls.Add(Me.btnAdd)
        Me.gcBaseRate.Controls.Add(Me.LblAccountCAT)
        Me.gcBaseRate.Controls.Add(Me.LblEffectiveDate)
        Me.gcBaseRate.Controls.Add(Me.calcBaseRate)
        Me.gcBaseRate.Controls.Add(Me.dtEffectiveDate)
        Me.gcBaseRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBaseRate.Location = New System.Drawing.Point(0, 80)
        Me.gcBaseRate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.gcBaseRate.Name = "gcBaseRate"
        Me.gcBaseRate.Size = New System.Drawing.Size(525, 373)
        Me.gcBaseRate.TabIndex = 13
        Me.gcBaseRate.Text = "Agent/Referral Base Rate"
        '
        'LblBaseRate
        '
        Me.LblBaseRate.Location = New System.Drawing.Point(71, 164)
        Me.LblBaseRate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblBaseRate.Name = "LblBaseRate"
        Me.LblBaseRate.Size = New System.Drawing.Size(62, 16)
        Me.LblBaseRate.TabIndex = 10
        Me.LblBaseRate.Text = "Base Rate:"
        '
        'LblComAssetClass
        '
        Me.LblComAssetClass.Location = New System.Drawing.Point(71, 98)
        Me.LblComAssetClass.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblComAssetClass.Name = "LblComAssetClass"
        Me.LblComAssetClass.Size = New System.Drawing.Size(70, 16)
        Me.LblComAssetClass.TabIndex = 9
        Me.LblComAssetClass.Text = "Asset Class:"
        '
        'cmbAssetClass
        '
        Me.cmbAssetClass.Location = New System.Drawing.Point(213, 95)
        Me.cmbAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAssetClass.Name = "cmbAssetClass"
        Me.cmbAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbAssetClass.Properties.DropDownRows = 8
        Me.cmbAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAssetClass.Properties.HotTrackItems = False
        Me.cmbAssetClass.Properties.NullText = ""
        Me.cmbAssetClass.Properties.PopupWidth = 408
        Me.cmbAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.cmbAssetClass.TabIndex = 2
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbAssetClass, ConditionValidationRule8)
        '
        'cmbAccountCAT
        '
        Me.cmbAccountCAT.Location = New System.Drawing.Point(213, 127)
        Me.cmbAccountCAT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAccountCAT.Name = "cmbAccountCAT"
        Me.cmbAccountCAT.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAccountCAT.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAccountCAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbAccountCAT.Properties.DropDownRows = 8
        Me.cmbAccountCAT.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAccountCAT.Properties.HotTrackItems = False
        Me.cmbAccountCAT.Properties.NullText = ""
        Me.cmbAccountCAT.Properties.PopupWidth = 408
        Me.cmbAccountCAT.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAccountCAT.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAccountCAT.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAccountCAT.Size = New System.Drawing.Size(175, 22)
        Me.cmbAccountCAT.TabIndex = 3
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbAccountCAT, ConditionValidationRule9)
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(279, 252)
        Me.btnAdd.LookAndFeel.SkinName = "Money Twins"
        Me.btnAdd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(110, 74)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save Issuer."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnAdd.SuperTip = SuperToolTip1
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "Add"
        '
        'calcBaseRate
        '
        Me.calcBaseRate.Location = New System.Drawing.Point(213, 160)
        Me.calcBaseRate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.calcBaseRate.Name = "calcBaseRate"
        Me.calcBaseRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcBaseRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcBaseRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.calcBaseRate.Properties.MaskSettings.Set("mask", "p")
        Me.calcBaseRate.Properties.MaxLength = 50
        Me.calcBaseRate.Properties.UseMaskAsDisplayFormat = True
        Me.calcBaseRate.Size = New System.Drawing.Size(175, 22)
        Me.calcBaseRate.TabIndex = 4
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.calcBaseRate, ConditionValidationRule10)
        '
        'dtEffectiveDate
        '
        Me.dtEffectiveDate.EditValue = Nothing
        Me.dtEffectiveDate.Location = New System.Drawing.Point(213, 63)
        Me.dtEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.dtEffectiveDate.Name = "dtEffectiveDate"
        Me.dtEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEffectiveDate.Properties.DisplayFormat.FormatString = ""
        Me.dtEffectiveDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtEffectiveDate.Properties.EditFormat.FormatString = ""
        Me.dtEffectiveDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtEffectiveDate.Properties.MaskSettings.Set("mask", "")
        Me.dtEffectiveDate.Properties.MaxLength = 50
        Me.dtEffectiveDate.Size = New System.Drawing.Size(175, 22)
        Me.dtEffectiveDate.TabIndex = 1
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtEffectiveDate, ConditionValidationRule11)
        '
        'FormRAGAgentBaseRateSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 453)
        Me.Controls.Add(Me.gcBaseRate)
        Me.Controls.Add(Me.PcHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormRAGAgentBaseRateSdf"
        Me.Text = "FormRAGAgentBaseRateSdf"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBaseRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBaseRate.ResumeLayout(False)
        Me.gcBaseRate.PerformLayout()
        CType(Me.cmbAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccountCAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBaseRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblAccountCAT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBaseRate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbAccountCAT As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblBaseRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblComAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcBaseRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dtEffectiveDate As DevExpress.XtraEditors.DateEdit
End Class
