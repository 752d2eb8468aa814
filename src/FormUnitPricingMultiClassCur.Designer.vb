<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormUnitPricingMultiClassCur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingMultiClassCur))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New System.Windows.Forms.Label()
        Me.lblFundCode = New System.Windows.Forms.Label()
        Me.lblUnitRatio = New System.Windows.Forms.Label()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblMultiClassFund = New System.Windows.Forms.Label()
        Me.cmbMultiClassFund = New FendarenControls.FendarenLookUpEdit()
        Me.txtUnitRatio = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpUP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDetails.SuspendLayout()
        CType(Me.cmbMultiClassFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitRatio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(175, 38)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpValueDate.TabIndex = 0
        '
        'lblValueDate
        '
        Me.lblValueDate.AutoSize = True
        Me.lblValueDate.Location = New System.Drawing.Point(50, 41)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(66, 13)
        Me.lblValueDate.TabIndex = 25
        Me.lblValueDate.Text = "lblValueDate"
        '
        'lblFundCode
        '
        Me.lblFundCode.AutoSize = True
        Me.lblFundCode.Location = New System.Drawing.Point(50, 67)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(66, 13)
        Me.lblFundCode.TabIndex = 27
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblUnitRatio
        '
        Me.lblUnitRatio.AutoSize = True
        Me.lblUnitRatio.Location = New System.Drawing.Point(50, 120)
        Me.lblUnitRatio.Name = "lblUnitRatio"
        Me.lblUnitRatio.Size = New System.Drawing.Size(61, 13)
        Me.lblUnitRatio.TabIndex = 28
        Me.lblUnitRatio.Text = "lblUnitRatio"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(175, 64)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUP.SetValidationRule(Me.cmbFundCode, ConditionValidationRule1)
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(216, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(94, 66)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "btnSave"
        '
        'grpDetails
        '
        Me.grpDetails.Controls.Add(Me.lblMultiClassFund)
        Me.grpDetails.Controls.Add(Me.cmbMultiClassFund)
        Me.grpDetails.Controls.Add(Me.txtUnitRatio)
        Me.grpDetails.Controls.Add(Me.lblValueDate)
        Me.grpDetails.Controls.Add(Me.dtpValueDate)
        Me.grpDetails.Controls.Add(Me.lblFundCode)
        Me.grpDetails.Controls.Add(Me.lblUnitRatio)
        Me.grpDetails.Controls.Add(Me.cmbFundCode)
        Me.grpDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDetails.Location = New System.Drawing.Point(0, 50)
        Me.grpDetails.Name = "grpDetails"
        Me.grpDetails.Size = New System.Drawing.Size(406, 186)
        Me.grpDetails.TabIndex = 34
        Me.grpDetails.Text = "grpDetails"
        '
        'lblMultiClassFund
        '
        Me.lblMultiClassFund.AutoSize = True
        Me.lblMultiClassFund.Location = New System.Drawing.Point(50, 94)
        Me.lblMultiClassFund.Name = "lblMultiClassFund"
        Me.lblMultiClassFund.Size = New System.Drawing.Size(88, 13)
        Me.lblMultiClassFund.TabIndex = 31
        Me.lblMultiClassFund.Text = "lblMultiClassFund"
        '
        'cmbMultiClassFund
        '
        Me.cmbMultiClassFund.Location = New System.Drawing.Point(175, 91)
        Me.cmbMultiClassFund.Name = "cmbMultiClassFund"
        Me.cmbMultiClassFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMultiClassFund.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMultiClassFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbMultiClassFund.Properties.DropDownRows = 8
        Me.cmbMultiClassFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMultiClassFund.Properties.HotTrackItems = False
        Me.cmbMultiClassFund.Properties.NullText = ""
        Me.cmbMultiClassFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbMultiClassFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMultiClassFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMultiClassFund.Size = New System.Drawing.Size(150, 20)
        Me.cmbMultiClassFund.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpUP.SetValidationRule(Me.cmbMultiClassFund, ConditionValidationRule2)
        '
        'txtUnitRatio
        '
        Me.txtUnitRatio.Location = New System.Drawing.Point(175, 117)
        Me.txtUnitRatio.Name = "txtUnitRatio"
        Me.txtUnitRatio.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnitRatio.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnitRatio.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnitRatio.Size = New System.Drawing.Size(150, 20)
        Me.txtUnitRatio.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpUP.SetValidationRule(Me.txtUnitRatio, ConditionValidationRule3)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnDelete)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 236)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(406, 70)
        Me.PanelControl1.TabIndex = 35
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelete.Location = New System.Drawing.Point(122, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(94, 66)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(310, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(94, 66)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Text = "btnClear"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(406, 50)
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
        'FormUnitPricingMultiClassCur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 306)
        Me.Controls.Add(Me.grpDetails)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormUnitPricingMultiClassCur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingMultiClassCur"
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDetails.ResumeLayout(False)
        Me.grpDetails.PerformLayout()
        CType(Me.cmbMultiClassFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitRatio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpUP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As Label
    Friend WithEvents lblFundCode As Label
    Friend WithEvents lblUnitRatio As Label
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtUnitRatio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpUP As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblMultiClassFund As Label
    Friend WithEvents cmbMultiClassFund As FendarenControls.FendarenLookUpEdit
End Class
