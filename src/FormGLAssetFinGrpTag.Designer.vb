<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGLAssetFinGrpTag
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
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGLAssetFinGrpTag))
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.dvpGL = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbGLCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFinGrp3 = New FendarenControls.FendarenLookUpEdit()
        Me.cmbAssetAccType = New FendarenControls.FendarenLookUpEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.ChkAllAssetType = New DevExpress.XtraEditors.CheckEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.GrpGLAssetTag = New DevExpress.XtraEditors.GroupControl()
        Me.lblAssetType = New DevExpress.XtraEditors.LabelControl()
        Me.lblFinGrp3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblGLCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpGL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGLCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFinGrp3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAssetAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAllAssetType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.GrpGLAssetTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGLAssetTag.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Broker2
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'dvpGL
        '
        Me.dvpGL.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'cmbGLCode
        '
        Me.cmbGLCode.Location = New System.Drawing.Point(196, 48)
        Me.cmbGLCode.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbGLCode.Name = "cmbGLCode"
        Me.cmbGLCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbGLCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbGLCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbGLCode.Properties.DropDownRows = 8
        Me.cmbGLCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbGLCode.Properties.HotTrackItems = False
        Me.cmbGLCode.Properties.NullText = ""
        Me.cmbGLCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbGLCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbGLCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbGLCode.Size = New System.Drawing.Size(204, 22)
        Me.cmbGLCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpGL.SetValidationRule(Me.cmbGLCode, ConditionValidationRule1)
        '
        'cmbFinGrp3
        '
        Me.cmbFinGrp3.Location = New System.Drawing.Point(196, 84)
        Me.cmbFinGrp3.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFinGrp3.Name = "cmbFinGrp3"
        Me.cmbFinGrp3.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFinGrp3.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFinGrp3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbFinGrp3.Properties.DropDownRows = 8
        Me.cmbFinGrp3.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFinGrp3.Properties.HotTrackItems = False
        Me.cmbFinGrp3.Properties.NullText = ""
        Me.cmbFinGrp3.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFinGrp3.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFinGrp3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFinGrp3.Size = New System.Drawing.Size(204, 22)
        Me.cmbFinGrp3.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpGL.SetValidationRule(Me.cmbFinGrp3, ConditionValidationRule2)
        '
        'cmbAssetAccType
        '
        Me.cmbAssetAccType.Location = New System.Drawing.Point(196, 149)
        Me.cmbAssetAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAssetAccType.Name = "cmbAssetAccType"
        Me.cmbAssetAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAssetAccType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAssetAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAssetAccType.Properties.DropDownRows = 8
        Me.cmbAssetAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAssetAccType.Properties.HotTrackItems = False
        Me.cmbAssetAccType.Properties.NullText = ""
        Me.cmbAssetAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbAssetAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAssetAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAssetAccType.Size = New System.Drawing.Size(204, 22)
        Me.cmbAssetAccType.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpGL.SetValidationRule(Me.cmbAssetAccType, ConditionValidationRule3)
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(88, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'ChkAllAssetType
        '
        Me.ChkAllAssetType.Location = New System.Drawing.Point(196, 116)
        Me.ChkAllAssetType.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkAllAssetType.Name = "ChkAllAssetType"
        Me.ChkAllAssetType.Properties.Caption = "ChkAllAssetType"
        Me.ChkAllAssetType.Size = New System.Drawing.Size(299, 21)
        Me.ChkAllAssetType.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(390, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 58)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(509, 62)
        Me.PnHeader.TabIndex = 66
        '
        'GrpGLAssetTag
        '
        Me.GrpGLAssetTag.Controls.Add(Me.lblAssetType)
        Me.GrpGLAssetTag.Controls.Add(Me.cmbAssetAccType)
        Me.GrpGLAssetTag.Controls.Add(Me.lblFinGrp3)
        Me.GrpGLAssetTag.Controls.Add(Me.cmbFinGrp3)
        Me.GrpGLAssetTag.Controls.Add(Me.lblGLCode)
        Me.GrpGLAssetTag.Controls.Add(Me.cmbGLCode)
        Me.GrpGLAssetTag.Controls.Add(Me.ChkAllAssetType)
        Me.GrpGLAssetTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpGLAssetTag.Location = New System.Drawing.Point(0, 62)
        Me.GrpGLAssetTag.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpGLAssetTag.Name = "GrpGLAssetTag"
        Me.GrpGLAssetTag.Size = New System.Drawing.Size(509, 260)
        Me.GrpGLAssetTag.TabIndex = 65
        Me.GrpGLAssetTag.Text = "GrpGLAssetTag"
        '
        'lblAssetType
        '
        Me.lblAssetType.Location = New System.Drawing.Point(29, 153)
        Me.lblAssetType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblAssetType.Name = "lblAssetType"
        Me.lblAssetType.Size = New System.Drawing.Size(72, 16)
        Me.lblAssetType.TabIndex = 105
        Me.lblAssetType.Text = "lblAssetType"
        '
        'lblFinGrp3
        '
        Me.lblFinGrp3.Location = New System.Drawing.Point(29, 87)
        Me.lblFinGrp3.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFinGrp3.Name = "lblFinGrp3"
        Me.lblFinGrp3.Size = New System.Drawing.Size(57, 16)
        Me.lblFinGrp3.TabIndex = 103
        Me.lblFinGrp3.Text = "lblFinGrp3"
        '
        'lblGLCode
        '
        Me.lblGLCode.Location = New System.Drawing.Point(29, 52)
        Me.lblGLCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblGLCode.Name = "lblGLCode"
        Me.lblGLCode.Size = New System.Drawing.Size(56, 16)
        Me.lblGLCode.TabIndex = 101
        Me.lblGLCode.Text = "lblGLCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 322)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(509, 62)
        Me.PanelControl1.TabIndex = 64
        '
        'FormGLAssetFinGrpTag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 384)
        Me.Controls.Add(Me.GrpGLAssetTag)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormGLAssetFinGrpTag"
        Me.Text = "FormGLAssetFinGrpTag"
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpGL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGLCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFinGrp3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAssetAccType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAllAssetType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.GrpGLAssetTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGLAssetTag.ResumeLayout(False)
        Me.GrpGLAssetTag.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dvpGL As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkAllAssetType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpGLAssetTag As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFinGrp3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFinGrp3 As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblGLCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbGLCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAssetType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAssetAccType As FendarenControls.FendarenLookUpEdit
End Class
