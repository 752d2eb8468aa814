<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentLicenseInfoSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentLicenseInfoSdf))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentLicenseType = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentLicenseNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLicenseNo = New DevExpress.XtraEditors.TextEdit()
        Me.gcLicenseInfo = New DevExpress.XtraEditors.GroupControl()
        Me.LblRenewalDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblTerminationDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblSuspendedDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLicenseType = New FendarenControls.FendarenLookUpEdit()
        Me.dtpRenewalDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTerminationDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpSuspendedDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLicenseNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLicenseInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcLicenseInfo.SuspendLayout()
        CType(Me.cmbLicenseType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRenewalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRenewalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTerminationDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTerminationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSuspendedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSuspendedDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(525, 80)
        Me.PcHeader.TabIndex = 12
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(32, 6)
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
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(321, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent/Referral License Information SDF"
        '
        'LblAgentLicenseType
        '
        Me.LblAgentLicenseType.Location = New System.Drawing.Point(71, 66)
        Me.LblAgentLicenseType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentLicenseType.Name = "LblAgentLicenseType"
        Me.LblAgentLicenseType.Size = New System.Drawing.Size(79, 16)
        Me.LblAgentLicenseType.TabIndex = 6
        Me.LblAgentLicenseType.Text = "License Type:"
        '
        'LblAgentLicenseNo
        '
        Me.LblAgentLicenseNo.Location = New System.Drawing.Point(71, 94)
        Me.LblAgentLicenseNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentLicenseNo.Name = "LblAgentLicenseNo"
        Me.LblAgentLicenseNo.Size = New System.Drawing.Size(70, 16)
        Me.LblAgentLicenseNo.TabIndex = 7
        Me.LblAgentLicenseNo.Text = "License No.:"
        '
        'TxtLicenseNo
        '
        Me.TxtLicenseNo.Location = New System.Drawing.Point(214, 91)
        Me.TxtLicenseNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtLicenseNo.Name = "TxtLicenseNo"
        Me.TxtLicenseNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLicenseNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLicenseNo.Properties.MaxLength = 50
        Me.TxtLicenseNo.Size = New System.Drawing.Size(175, 22)
        Me.TxtLicenseNo.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtLicenseNo, ConditionValidationRule1)
        '
        'gcLicenseInfo
        '
        Me.gcLicenseInfo.Controls.Add(Me.LblRenewalDate)
        Me.gcLicenseInfo.Controls.Add(Me.LblTerminationDate)
        Me.gcLicenseInfo.Controls.Add(Me.LblSuspendedDate)
        Me.gcLicenseInfo.Controls.Add(Me.LblEffectiveDate)
        Me.gcLicenseInfo.Controls.Add(Me.cmbLicenseType)
        Me.gcLicenseInfo.Controls.Add(Me.dtpRenewalDate)
        Me.gcLicenseInfo.Controls.Add(Me.dtpTerminationDate)
        Me.gcLicenseInfo.Controls.Add(Me.dtpSuspendedDate)
        Me.gcLicenseInfo.Controls.Add(Me.dtpEffectiveDate)
        Me.gcLicenseInfo.Controls.Add(Me.btnAdd)
        Me.gcLicenseInfo.Controls.Add(Me.LblAgentLicenseType)
        Me.gcLicenseInfo.Controls.Add(Me.LblAgentLicenseNo)
        Me.gcLicenseInfo.Controls.Add(Me.TxtLicenseNo)
        Me.gcLicenseInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLicenseInfo.Location = New System.Drawing.Point(0, 80)
        Me.gcLicenseInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcLicenseInfo.Name = "gcLicenseInfo"
        Me.gcLicenseInfo.Size = New System.Drawing.Size(525, 373)
        Me.gcLicenseInfo.TabIndex = 13
        Me.gcLicenseInfo.Text = "Agent/Referral License Information Details"
        '
        'LblRenewalDate
        '
        Me.LblRenewalDate.Location = New System.Drawing.Point(71, 198)
        Me.LblRenewalDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRenewalDate.Name = "LblRenewalDate"
        Me.LblRenewalDate.Size = New System.Drawing.Size(84, 16)
        Me.LblRenewalDate.TabIndex = 20
        Me.LblRenewalDate.Text = "Renewal Date:"
        '
        'LblTerminationDate
        '
        Me.LblTerminationDate.Location = New System.Drawing.Point(71, 172)
        Me.LblTerminationDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTerminationDate.Name = "LblTerminationDate"
        Me.LblTerminationDate.Size = New System.Drawing.Size(104, 16)
        Me.LblTerminationDate.TabIndex = 19
        Me.LblTerminationDate.Text = "Termination Date:"
        '
        'LblSuspendedDate
        '
        Me.LblSuspendedDate.Location = New System.Drawing.Point(71, 146)
        Me.LblSuspendedDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSuspendedDate.Name = "LblSuspendedDate"
        Me.LblSuspendedDate.Size = New System.Drawing.Size(98, 16)
        Me.LblSuspendedDate.TabIndex = 18
        Me.LblSuspendedDate.Text = "Suspended Date:"
        '
        'LblEffectiveDate
        '
        Me.LblEffectiveDate.Location = New System.Drawing.Point(71, 120)
        Me.LblEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEffectiveDate.Name = "LblEffectiveDate"
        Me.LblEffectiveDate.Size = New System.Drawing.Size(83, 16)
        Me.LblEffectiveDate.TabIndex = 17
        Me.LblEffectiveDate.Text = "Effective Date:"
        '
        'cmbLicenseType
        '
        Me.cmbLicenseType.Location = New System.Drawing.Point(214, 63)
        Me.cmbLicenseType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbLicenseType.Name = "cmbLicenseType"
        Me.cmbLicenseType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLicenseType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLicenseType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.cmbLicenseType.Properties.DropDownRows = 8
        Me.cmbLicenseType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbLicenseType.Properties.HotTrackItems = False
        Me.cmbLicenseType.Properties.NullText = ""
        Me.cmbLicenseType.Properties.PopupWidth = 408
        Me.cmbLicenseType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLicenseType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLicenseType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLicenseType.Size = New System.Drawing.Size(175, 22)
        Me.cmbLicenseType.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbLicenseType, ConditionValidationRule2)
        '
        'dtpRenewalDate
        '
        Me.dtpRenewalDate.EditValue = Nothing
        Me.dtpRenewalDate.Location = New System.Drawing.Point(214, 195)
        Me.dtpRenewalDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpRenewalDate.Name = "dtpRenewalDate"
        Me.dtpRenewalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpRenewalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRenewalDate.Size = New System.Drawing.Size(125, 22)
        Me.dtpRenewalDate.TabIndex = 6
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpRenewalDate, ConditionValidationRule3)
        '
        'dtpTerminationDate
        '
        Me.dtpTerminationDate.EditValue = Nothing
        Me.dtpTerminationDate.Location = New System.Drawing.Point(214, 169)
        Me.dtpTerminationDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpTerminationDate.Name = "dtpTerminationDate"
        Me.dtpTerminationDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpTerminationDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTerminationDate.Size = New System.Drawing.Size(125, 22)
        Me.dtpTerminationDate.TabIndex = 5
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpTerminationDate, ConditionValidationRule4)
        '
        'dtpSuspendedDate
        '
        Me.dtpSuspendedDate.EditValue = Nothing
        Me.dtpSuspendedDate.Location = New System.Drawing.Point(214, 143)
        Me.dtpSuspendedDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpSuspendedDate.Name = "dtpSuspendedDate"
        Me.dtpSuspendedDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpSuspendedDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSuspendedDate.Size = New System.Drawing.Size(125, 22)
        Me.dtpSuspendedDate.TabIndex = 4
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpSuspendedDate, ConditionValidationRule5)
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(214, 117)
        Me.dtpEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(125, 22)
        Me.dtpEffectiveDate.TabIndex = 3
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.dtpEffectiveDate, ConditionValidationRule6)
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(279, 253)
        Me.btnAdd.LookAndFeel.SkinName = "Money Twins"
        Me.btnAdd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save Issuer."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnAdd.SuperTip = SuperToolTip1
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "Add"
        '
        'FormRAGAgentLicenseInfoSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 453)
        Me.Controls.Add(Me.gcLicenseInfo)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGAgentLicenseInfoSdf"
        Me.Text = "FormRAGAgentLicenseInfoSdf"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLicenseNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLicenseInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcLicenseInfo.ResumeLayout(False)
        Me.gcLicenseInfo.PerformLayout()
        CType(Me.cmbLicenseType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRenewalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRenewalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTerminationDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTerminationDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSuspendedDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSuspendedDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblAgentLicenseType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAgentLicenseNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLicenseNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcLicenseInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpRenewalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpTerminationDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpSuspendedDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblRenewalDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTerminationDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSuspendedDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLicenseType As FendarenControls.FendarenLookUpEdit
End Class
