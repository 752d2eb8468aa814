<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentLendingTaggingSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentLendingTaggingSdf))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LblLicenseType = New DevExpress.XtraEditors.LabelControl()
        Me.LblLicenseAgent = New DevExpress.XtraEditors.LabelControl()
        Me.gcLendingTagging = New DevExpress.XtraEditors.GroupControl()
        Me.cmbLicenseAgent = New FendarenControls.FendarenLookUpEdit()
        Me.cmbLicenseType = New FendarenControls.FendarenLookUpEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLendingTagging, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcLendingTagging.SuspendLayout()
        CType(Me.cmbLicenseAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLicenseType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(675, 95)
        Me.PcHeader.TabIndex = 12
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(41, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(85, 81)
        Me.PicHeader.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(156, 14)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(289, 32)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Referral Licence Tagging SDF"
        '
        'LblLicenseType
        '
        Me.LblLicenseType.Location = New System.Drawing.Point(91, 78)
        Me.LblLicenseType.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblLicenseType.Name = "LblLicenseType"
        Me.LblLicenseType.Size = New System.Drawing.Size(97, 19)
        Me.LblLicenseType.TabIndex = 6
        Me.LblLicenseType.Text = "License Type:"
        '
        'LblLicenseAgent
        '
        Me.LblLicenseAgent.Location = New System.Drawing.Point(91, 112)
        Me.LblLicenseAgent.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblLicenseAgent.Name = "LblLicenseAgent"
        Me.LblLicenseAgent.Size = New System.Drawing.Size(104, 19)
        Me.LblLicenseAgent.TabIndex = 7
        Me.LblLicenseAgent.Text = "License Agent:"
        '
        'gcLendingTagging
        '
        Me.gcLendingTagging.Controls.Add(Me.cmbLicenseAgent)
        Me.gcLendingTagging.Controls.Add(Me.cmbLicenseType)
        Me.gcLendingTagging.Controls.Add(Me.btnAdd)
        Me.gcLendingTagging.Controls.Add(Me.LblLicenseType)
        Me.gcLendingTagging.Controls.Add(Me.LblLicenseAgent)
        Me.gcLendingTagging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLendingTagging.Location = New System.Drawing.Point(0, 95)
        Me.gcLendingTagging.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcLendingTagging.Name = "gcLendingTagging"
        Me.gcLendingTagging.Size = New System.Drawing.Size(675, 443)
        Me.gcLendingTagging.TabIndex = 13
        Me.gcLendingTagging.Text = "Referral Licence Tagging Details"
        '
        'cmbLicenseAgent
        '
        Me.cmbLicenseAgent.Location = New System.Drawing.Point(275, 110)
        Me.cmbLicenseAgent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLicenseAgent.Name = "cmbLicenseAgent"
        Me.cmbLicenseAgent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLicenseAgent.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLicenseAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLicenseAgent.Properties.DropDownRows = 8
        Me.cmbLicenseAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLicenseAgent.Properties.HotTrackItems = False
        Me.cmbLicenseAgent.Properties.NullText = ""
        Me.cmbLicenseAgent.Properties.PopupWidth = 525
        Me.cmbLicenseAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLicenseAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLicenseAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLicenseAgent.Size = New System.Drawing.Size(225, 26)
        Me.cmbLicenseAgent.TabIndex = 14
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbLicenseAgent, ConditionValidationRule1)
        '
        'cmbLicenseType
        '
        Me.cmbLicenseType.Location = New System.Drawing.Point(275, 75)
        Me.cmbLicenseType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLicenseType.Name = "cmbLicenseType"
        Me.cmbLicenseType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLicenseType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLicenseType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbLicenseType.Properties.DropDownRows = 8
        Me.cmbLicenseType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLicenseType.Properties.HotTrackItems = False
        Me.cmbLicenseType.Properties.NullText = ""
        Me.cmbLicenseType.Properties.PopupWidth = 525
        Me.cmbLicenseType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLicenseType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLicenseType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLicenseType.Size = New System.Drawing.Size(225, 26)
        Me.cmbLicenseType.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbLicenseType, ConditionValidationRule3)
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(359, 300)
        Me.btnAdd.LookAndFeel.SkinName = "Money Twins"
        Me.btnAdd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(141, 87)
        ToolTipTitleItem15.Text = "Save"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Click To Save Issuer."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.btnAdd.SuperTip = SuperToolTip15
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "Add"
        '
        'dvpData
        '
        '
        'FormRAGAgentLendingTaggingSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(675, 538)
        Me.Controls.Add(Me.gcLendingTagging)
        Me.Controls.Add(Me.PcHeader)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FormRAGAgentLendingTaggingSdf"
        Me.Text = "FormRAGAgentLendingTaggingSdf"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLendingTagging, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcLendingTagging.ResumeLayout(False)
        Me.gcLendingTagging.PerformLayout()
        CType(Me.cmbLicenseAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLicenseType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblLicenseType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLicenseAgent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcLendingTagging As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbLicenseType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbLicenseAgent As FendarenControls.FendarenLookUpEdit
End Class
