<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitTenor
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitTenor))
    Me.GrpLimitTransaction = New DevExpress.XtraEditors.GroupControl()
    Me.lblActive = New DevExpress.XtraEditors.LabelControl()
    Me.ChkActive = New DevExpress.XtraEditors.CheckEdit()
    Me.lblTenor = New DevExpress.XtraEditors.LabelControl()
    Me.TxtTenorLimit = New DevExpress.XtraEditors.TextEdit()
    Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
    Me.lblProductType = New DevExpress.XtraEditors.LabelControl()
    Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
    Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
    Me.dvpTenor = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
    Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
    Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
    Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
    CType(Me.GrpLimitTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GrpLimitTransaction.SuspendLayout()
    CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TxtTenorLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnFooter.SuspendLayout()
    CType(Me.dvpTenor, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnHeader.SuspendLayout()
    CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GrpLimitTransaction
    '
    Me.GrpLimitTransaction.Controls.Add(Me.lblActive)
    Me.GrpLimitTransaction.Controls.Add(Me.ChkActive)
    Me.GrpLimitTransaction.Controls.Add(Me.lblTenor)
    Me.GrpLimitTransaction.Controls.Add(Me.TxtTenorLimit)
    Me.GrpLimitTransaction.Controls.Add(Me.CmbProductType)
    Me.GrpLimitTransaction.Controls.Add(Me.lblProductType)
    Me.GrpLimitTransaction.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GrpLimitTransaction.Location = New System.Drawing.Point(0, 50)
    Me.GrpLimitTransaction.Name = "GrpLimitTransaction"
    Me.GrpLimitTransaction.Size = New System.Drawing.Size(434, 161)
    Me.GrpLimitTransaction.TabIndex = 62
    Me.GrpLimitTransaction.Text = "GrpLimitTransaction"
    '
    'lblActive
    '
    Me.lblActive.Location = New System.Drawing.Point(80, 99)
    Me.lblActive.Name = "lblActive"
    Me.lblActive.Size = New System.Drawing.Size(40, 13)
    Me.lblActive.TabIndex = 7
    Me.lblActive.Text = "lblActive"
    '
    'ChkActive
    '
    Me.ChkActive.Location = New System.Drawing.Point(196, 96)
    Me.ChkActive.Name = "ChkActive"
    Me.ChkActive.Properties.Caption = ""
    Me.ChkActive.Size = New System.Drawing.Size(22, 19)
    Me.ChkActive.TabIndex = 2
    '
    'lblTenor
    '
    Me.lblTenor.Location = New System.Drawing.Point(80, 72)
    Me.lblTenor.Name = "lblTenor"
    Me.lblTenor.Size = New System.Drawing.Size(38, 13)
    Me.lblTenor.TabIndex = 6
    Me.lblTenor.Text = "lblTenor"
    '
    'TxtTenorLimit
    '
    Me.TxtTenorLimit.Location = New System.Drawing.Point(196, 70)
    Me.TxtTenorLimit.Name = "TxtTenorLimit"
    Me.TxtTenorLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
    Me.TxtTenorLimit.Properties.Appearance.Options.UseBackColor = True
    Me.TxtTenorLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
    Me.TxtTenorLimit.Size = New System.Drawing.Size(150, 20)
    Me.TxtTenorLimit.TabIndex = 1
    ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
    ConditionValidationRule1.ErrorText = "This value is not valid"
    Me.dvpTenor.SetValidationRule(Me.TxtTenorLimit, ConditionValidationRule1)
    '
    'CmbProductType
    '
    Me.CmbProductType.Location = New System.Drawing.Point(196, 45)
    Me.CmbProductType.Name = "CmbProductType"
    Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
    Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
    Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.CmbProductType.Properties.DropDownRows = 8
    Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
    Me.CmbProductType.Properties.HotTrackItems = False
    Me.CmbProductType.Properties.NullText = ""
    Me.CmbProductType.Properties.PopupWidth = 350
    Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
    Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
    Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
    Me.CmbProductType.Size = New System.Drawing.Size(150, 20)
    Me.CmbProductType.TabIndex = 0
    ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
    ConditionValidationRule2.ErrorText = "This value is not valid"
    Me.dvpTenor.SetValidationRule(Me.CmbProductType, ConditionValidationRule2)
    '
    'lblProductType
    '
    Me.lblProductType.Location = New System.Drawing.Point(80, 48)
    Me.lblProductType.Name = "lblProductType"
    Me.lblProductType.Size = New System.Drawing.Size(71, 13)
    Me.lblProductType.TabIndex = 4
    Me.lblProductType.Text = "lblProductType"
    '
    'PnFooter
    '
    Me.PnFooter.Controls.Add(Me.BtnSave)
    Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PnFooter.Location = New System.Drawing.Point(0, 211)
    Me.PnFooter.Name = "PnFooter"
    Me.PnFooter.Size = New System.Drawing.Size(434, 50)
    Me.PnFooter.TabIndex = 63
    '
    'BtnSave
    '
    Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
    Me.BtnSave.Location = New System.Drawing.Point(329, 6)
    Me.BtnSave.Name = "BtnSave"
    Me.BtnSave.Size = New System.Drawing.Size(100, 40)
    Me.BtnSave.TabIndex = 3
    Me.BtnSave.Text = "BtnSave"
    '
    'dvpTenor
    '
    Me.dvpTenor.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
    '
    'PnHeader
    '
    Me.PnHeader.Controls.Add(Me.LblTitle)
    Me.PnHeader.Controls.Add(Me.PicHeader)
    Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
    Me.PnHeader.Location = New System.Drawing.Point(0, 0)
    Me.PnHeader.Name = "PnHeader"
    Me.PnHeader.Size = New System.Drawing.Size(434, 50)
    Me.PnHeader.TabIndex = 64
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
    'FormLimitTenor
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.ClientSize = New System.Drawing.Size(434, 261)
    Me.Controls.Add(Me.GrpLimitTransaction)
    Me.Controls.Add(Me.PnHeader)
    Me.Controls.Add(Me.PnFooter)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "FormLimitTenor"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "FormLimitTenor"
    CType(Me.GrpLimitTransaction, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrpLimitTransaction.ResumeLayout(False)
    Me.GrpLimitTransaction.PerformLayout()
    CType(Me.ChkActive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtTenorLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnFooter.ResumeLayout(False)
    CType(Me.dvpTenor, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnHeader.ResumeLayout(False)
    Me.PnHeader.PerformLayout()
    CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents GrpLimitTransaction As DevExpress.XtraEditors.GroupControl
  Friend WithEvents lblActive As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ChkActive As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents lblTenor As DevExpress.XtraEditors.LabelControl
  Friend WithEvents TxtTenorLimit As DevExpress.XtraEditors.TextEdit
  Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
  Friend WithEvents lblProductType As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
  Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents dvpTenor As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
  Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
  Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
