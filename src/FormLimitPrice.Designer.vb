<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitPrice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitPrice))
        Me.GrpLimitPrice = New DevExpress.XtraEditors.GroupControl()
        Me.lblMinPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMinPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblActive = New DevExpress.XtraEditors.LabelControl()
        Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
        Me.lblMaxPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMaxPrice = New DevExpress.XtraEditors.TextEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpLimitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLimitPrice.SuspendLayout()
        CType(Me.TxtMinPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMaxPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpLimitPrice
        '
        Me.GrpLimitPrice.Controls.Add(Me.lblMinPrice)
        Me.GrpLimitPrice.Controls.Add(Me.TxtMinPrice)
        Me.GrpLimitPrice.Controls.Add(Me.lblActive)
        Me.GrpLimitPrice.Controls.Add(Me.ChkActive)
        Me.GrpLimitPrice.Controls.Add(Me.lblMaxPrice)
        Me.GrpLimitPrice.Controls.Add(Me.TxtMaxPrice)
        Me.GrpLimitPrice.Controls.Add(Me.CmbStockCode)
        Me.GrpLimitPrice.Controls.Add(Me.lblStockCode)
        Me.GrpLimitPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLimitPrice.Location = New System.Drawing.Point(0, 50)
        Me.GrpLimitPrice.Name = "GrpLimitPrice"
        Me.GrpLimitPrice.Size = New System.Drawing.Size(410, 176)
        Me.GrpLimitPrice.TabIndex = 61
        Me.GrpLimitPrice.Text = "GrpLimitPrice"
        '
        'lblMinPrice
        '
        Me.lblMinPrice.Location = New System.Drawing.Point(71, 92)
        Me.lblMinPrice.Name = "lblMinPrice"
        Me.lblMinPrice.Size = New System.Drawing.Size(49, 13)
        Me.lblMinPrice.TabIndex = 9
        Me.lblMinPrice.Text = "lblMinPrice"
        '
        'TxtMinPrice
        '
        Me.TxtMinPrice.Location = New System.Drawing.Point(187, 90)
        Me.TxtMinPrice.Name = "TxtMinPrice"
        Me.TxtMinPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMinPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMinPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMinPrice.Size = New System.Drawing.Size(150, 20)
        Me.TxtMinPrice.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtMinPrice, ConditionValidationRule1)
        '
        'lblActive
        '
        Me.lblActive.Location = New System.Drawing.Point(71, 119)
        Me.lblActive.Name = "lblActive"
        Me.lblActive.Size = New System.Drawing.Size(40, 13)
        Me.lblActive.TabIndex = 7
        Me.lblActive.Text = "lblActive"
        '
        'ChkActive
        '
        Me.ChkActive.Location = New System.Drawing.Point(187, 116)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Properties.Caption = ""
        Me.ChkActive.Size = New System.Drawing.Size(22, 19)
        Me.ChkActive.TabIndex = 3
        '
        'lblMaxPrice
        '
        Me.lblMaxPrice.Location = New System.Drawing.Point(71, 66)
        Me.lblMaxPrice.Name = "lblMaxPrice"
        Me.lblMaxPrice.Size = New System.Drawing.Size(53, 13)
        Me.lblMaxPrice.TabIndex = 6
        Me.lblMaxPrice.Text = "lblMaxPrice"
        '
        'TxtMaxPrice
        '
        Me.TxtMaxPrice.Location = New System.Drawing.Point(187, 64)
        Me.TxtMaxPrice.Name = "TxtMaxPrice"
        Me.TxtMaxPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMaxPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMaxPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMaxPrice.Size = New System.Drawing.Size(150, 20)
        Me.TxtMaxPrice.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.TxtMaxPrice, ConditionValidationRule2)
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(187, 39)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbStockCode, ConditionValidationRule3)
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(71, 42)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 4
        Me.lblStockCode.Text = "lblStockCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 226)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(410, 50)
        Me.PanelControl1.TabIndex = 62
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
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(410, 50)
        Me.PnHeader.TabIndex = 63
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
        'FormLimitPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 276)
        Me.Controls.Add(Me.GrpLimitPrice)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitPrice"
        CType(Me.GrpLimitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLimitPrice.ResumeLayout(False)
        Me.GrpLimitPrice.PerformLayout()
        CType(Me.TxtMinPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMaxPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpLimitPrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblMinPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMinPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblActive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblMaxPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMaxPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
