<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAGAgentOtherCodeSdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentOtherCodeSdf))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentSourceType = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentCodeMap = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOtherCodeMap = New DevExpress.XtraEditors.TextEdit()
        Me.gcOtherCode = New DevExpress.XtraEditors.GroupControl()
        Me.cmbSourceType = New FendarenControls.FendarenLookUpEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherCodeMap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcOtherCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOtherCode.SuspendLayout()
        CType(Me.cmbSourceType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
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
        Me.LblTitle.Size = New System.Drawing.Size(335, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent/Referral Other Code Mapping SDF"
        '
        'LblAgentSourceType
        '
        Me.LblAgentSourceType.Location = New System.Drawing.Point(71, 66)
        Me.LblAgentSourceType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentSourceType.Name = "LblAgentSourceType"
        Me.LblAgentSourceType.Size = New System.Drawing.Size(77, 16)
        Me.LblAgentSourceType.TabIndex = 6
        Me.LblAgentSourceType.Text = "Source Type:"
        '
        'LblAgentCodeMap
        '
        Me.LblAgentCodeMap.Location = New System.Drawing.Point(71, 94)
        Me.LblAgentCodeMap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAgentCodeMap.Name = "LblAgentCodeMap"
        Me.LblAgentCodeMap.Size = New System.Drawing.Size(99, 16)
        Me.LblAgentCodeMap.TabIndex = 7
        Me.LblAgentCodeMap.Text = "Agent Code Map:"
        '
        'TxtOtherCodeMap
        '
        Me.TxtOtherCodeMap.Location = New System.Drawing.Point(214, 91)
        Me.TxtOtherCodeMap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOtherCodeMap.Name = "TxtOtherCodeMap"
        Me.TxtOtherCodeMap.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherCodeMap.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherCodeMap.Properties.MaxLength = 50
        Me.TxtOtherCodeMap.Size = New System.Drawing.Size(175, 22)
        Me.TxtOtherCodeMap.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtOtherCodeMap, ConditionValidationRule1)
        '
        'gcOtherCode
        '
        Me.gcOtherCode.Controls.Add(Me.cmbSourceType)
        Me.gcOtherCode.Controls.Add(Me.btnAdd)
        Me.gcOtherCode.Controls.Add(Me.LblAgentSourceType)
        Me.gcOtherCode.Controls.Add(Me.LblAgentCodeMap)
        Me.gcOtherCode.Controls.Add(Me.TxtOtherCodeMap)
        Me.gcOtherCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOtherCode.Location = New System.Drawing.Point(0, 80)
        Me.gcOtherCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcOtherCode.Name = "gcOtherCode"
        Me.gcOtherCode.Size = New System.Drawing.Size(525, 373)
        Me.gcOtherCode.TabIndex = 13
        Me.gcOtherCode.Text = "Agent/Referral Other Code Mapping"
        '
        'cmbSourceType
        '
        Me.cmbSourceType.Location = New System.Drawing.Point(214, 63)
        Me.cmbSourceType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSourceType.Name = "cmbSourceType"
        Me.cmbSourceType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSourceType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSourceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.cmbSourceType.Properties.DropDownRows = 8
        Me.cmbSourceType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSourceType.Properties.HotTrackItems = False
        Me.cmbSourceType.Properties.NullText = ""
        Me.cmbSourceType.Properties.PopupWidth = 408
        Me.cmbSourceType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSourceType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSourceType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSourceType.Size = New System.Drawing.Size(175, 22)
        Me.cmbSourceType.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbSourceType, ConditionValidationRule2)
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
        'dvpData
        '
        '
        'FormRAGAgentOtherCodeSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 453)
        Me.Controls.Add(Me.gcOtherCode)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGAgentOtherCodeSdf"
        Me.Text = "FormRAGAgentOtherCodeSdf"
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherCodeMap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcOtherCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOtherCode.ResumeLayout(False)
        Me.gcOtherCode.PerformLayout()
        CType(Me.cmbSourceType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblAgentSourceType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAgentCodeMap As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherCodeMap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcOtherCode As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbSourceType As FendarenControls.FendarenLookUpEdit
End Class
