<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBufferEditing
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBufferEditing))
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpContain = New DevExpress.XtraEditors.GroupControl()
        Me.txtExtCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtSource = New DevExpress.XtraEditors.TextEdit()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblSource = New DevExpress.XtraEditors.LabelControl()
        Me.LblExtCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblLocalCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpContain.SuspendLayout()
        CType(Me.txtExtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 211)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(394, 45)
        Me.pFooter.TabIndex = 72
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(279, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 36)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpContain
        '
        Me.GrpContain.Controls.Add(Me.txtExtCode)
        Me.GrpContain.Controls.Add(Me.txtSource)
        Me.GrpContain.Controls.Add(Me.txtStockCode)
        Me.GrpContain.Controls.Add(Me.LblSource)
        Me.GrpContain.Controls.Add(Me.LblExtCode)
        Me.GrpContain.Controls.Add(Me.LblLocalCode)
        Me.GrpContain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpContain.Location = New System.Drawing.Point(0, 50)
        Me.GrpContain.Name = "GrpContain"
        Me.GrpContain.Size = New System.Drawing.Size(394, 206)
        Me.GrpContain.TabIndex = 73
        Me.GrpContain.Text = "GrpContain"
        '
        'txtExtCode
        '
        Me.txtExtCode.Location = New System.Drawing.Point(168, 43)
        Me.txtExtCode.Name = "txtExtCode"
        Me.txtExtCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtExtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtExtCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtExtCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtExtCode.Properties.DropDownRows = 8
        Me.txtExtCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.txtExtCode.Properties.HotTrackItems = False
        Me.txtExtCode.Properties.NullText = ""
        Me.txtExtCode.Properties.PopupWidth = 350
        Me.txtExtCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtExtCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.txtExtCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.txtExtCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.txtExtCode.SuperTip = SuperToolTip2
        Me.txtExtCode.TabIndex = 8
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(168, 96)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSource.Properties.Appearance.Options.UseBackColor = True
        Me.txtSource.Properties.Mask.EditMask = "n"
        Me.txtSource.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSource.Size = New System.Drawing.Size(150, 20)
        Me.txtSource.TabIndex = 7
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtSource, ConditionValidationRule1)
        '
        'txtStockCode
        '
        Me.txtStockCode.Location = New System.Drawing.Point(168, 70)
        Me.txtStockCode.Name = "txtStockCode"
        Me.txtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtStockCode.Properties.Mask.EditMask = "p"
        Me.txtStockCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtStockCode.Size = New System.Drawing.Size(150, 20)
        Me.txtStockCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtStockCode, ConditionValidationRule2)
        '
        'LblSource
        '
        Me.LblSource.Location = New System.Drawing.Point(56, 98)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(46, 13)
        Me.LblSource.TabIndex = 6
        Me.LblSource.Text = "LblSource"
        '
        'LblExtCode
        '
        Me.LblExtCode.Location = New System.Drawing.Point(56, 46)
        Me.LblExtCode.Name = "LblExtCode"
        Me.LblExtCode.Size = New System.Drawing.Size(54, 13)
        Me.LblExtCode.TabIndex = 4
        Me.LblExtCode.Text = "LblExtCode"
        '
        'LblLocalCode
        '
        Me.LblLocalCode.Location = New System.Drawing.Point(56, 72)
        Me.LblLocalCode.Name = "LblLocalCode"
        Me.LblLocalCode.Size = New System.Drawing.Size(62, 13)
        Me.LblLocalCode.TabIndex = 2
        Me.LblLocalCode.Text = "LblLocalCode"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Controls.Add(Me.LblSubTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(394, 50)
        Me.PnHeader.TabIndex = 74
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Location = New System.Drawing.Point(71, 18)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(58, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'FormBufferEditing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 256)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.GrpContain)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "FormBufferEditing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormBufferEditing"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpContain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpContain.ResumeLayout(False)
        Me.GrpContain.PerformLayout()
        CType(Me.txtExtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpContain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtExtCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents txtSource As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblExtCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLocalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblSubTitle As Label
End Class
