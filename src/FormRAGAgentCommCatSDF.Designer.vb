<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAGAgentCommCatSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentCommCatSDF))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAgentCommCat = New DevExpress.XtraEditors.TextEdit()
        Me.LblAgentCommCat = New DevExpress.XtraEditors.LabelControl()
        Me.LblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDesc = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LblAgencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgencyCode = New FendarenControls.FendarenLookUpEdit()
        CType(Me.TxtAgentCommCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(274, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent Commission Category SDF"
        '
        'TxtAgentCommCat
        '
        Me.TxtAgentCommCat.Location = New System.Drawing.Point(259, 46)
        Me.TxtAgentCommCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAgentCommCat.Name = "TxtAgentCommCat"
        Me.TxtAgentCommCat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAgentCommCat.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAgentCommCat.Properties.MaxLength = 15
        Me.TxtAgentCommCat.Size = New System.Drawing.Size(199, 22)
        Me.TxtAgentCommCat.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtAgentCommCat, ConditionValidationRule1)
        '
        'LblAgentCommCat
        '
        Me.LblAgentCommCat.Location = New System.Drawing.Point(68, 49)
        Me.LblAgentCommCat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentCommCat.Name = "LblAgentCommCat"
        Me.LblAgentCommCat.Size = New System.Drawing.Size(166, 16)
        Me.LblAgentCommCat.TabIndex = 6
        Me.LblAgentCommCat.Text = "Agent Commission Category:"
        '
        'LblDesc
        '
        Me.LblDesc.Location = New System.Drawing.Point(68, 81)
        Me.LblDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(68, 16)
        Me.LblDesc.TabIndex = 7
        Me.LblDesc.Text = "Description:"
        '
        'TxtDesc
        '
        Me.TxtDesc.Location = New System.Drawing.Point(259, 75)
        Me.TxtDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtDesc.Name = "TxtDesc"
        Me.TxtDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDesc.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDesc.Properties.MaxLength = 50
        Me.TxtDesc.Size = New System.Drawing.Size(199, 22)
        Me.TxtDesc.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtDesc, ConditionValidationRule2)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.CmbAgencyCode)
        Me.GroupControl1.Controls.Add(Me.LblAgencyCode)
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.TxtAgentCommCat)
        Me.GroupControl1.Controls.Add(Me.LblAgentCommCat)
        Me.GroupControl1.Controls.Add(Me.LblDesc)
        Me.GroupControl1.Controls.Add(Me.TxtDesc)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 80)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(556, 314)
        Me.GroupControl1.TabIndex = 11
        Me.GroupControl1.Text = "Agent Commission Category Details"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(348, 199)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Save Issuer."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSave.SuperTip = SuperToolTip1
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "&Save"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(556, 80)
        Me.PcHeader.TabIndex = 10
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
        'LblAgencyCode
        '
        Me.LblAgencyCode.Location = New System.Drawing.Point(68, 112)
        Me.LblAgencyCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgencyCode.Name = "LblAgencyCode"
        Me.LblAgencyCode.Size = New System.Drawing.Size(79, 16)
        Me.LblAgencyCode.TabIndex = 8
        Me.LblAgencyCode.Text = "Agency Code:"
        '
        'CmbAgencyCode
        '
        Me.CmbAgencyCode.Location = New System.Drawing.Point(259, 106)
        Me.CmbAgencyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgencyCode.Name = "CmbAgencyCode"
        Me.CmbAgencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbAgencyCode.Properties.DropDownRows = 8
        Me.CmbAgencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgencyCode.Properties.HotTrackItems = False
        Me.CmbAgencyCode.Properties.NullText = ""
        Me.CmbAgencyCode.Properties.PopupWidth = 408
        Me.CmbAgencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgencyCode.Size = New System.Drawing.Size(199, 22)
        Me.CmbAgencyCode.TabIndex = 9
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgencyCode, ConditionValidationRule3)
        '
        'FormRAGAgentCommCatSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 394)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGAgentCommCatSDF"
        Me.Text = "FormRAGAgentCommCatSDF"
        CType(Me.TxtAgentCommCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAgentCommCat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblAgentCommCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblAgencyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgencyCode As FendarenControls.FendarenLookUpEdit
End Class
