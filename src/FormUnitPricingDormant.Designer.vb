<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUnitPricingDormant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUnitPricingDormant))
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpUPTDetails = New DevExpress.XtraEditors.GroupControl()
        Me.txtDistStatus = New DevExpress.XtraEditors.TextEdit()
        Me.LblDistStatus = New System.Windows.Forms.Label()
        Me.LblUnitInCirculation = New System.Windows.Forms.Label()
        Me.CalcEditUnit = New DevExpress.XtraEditors.CalcEdit()
        Me.LblLastPrice = New System.Windows.Forms.Label()
        Me.CalcEditLstPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblPrice = New System.Windows.Forms.Label()
        Me.LblNAV = New System.Windows.Forms.Label()
        Me.CalcEditPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcEditNAV = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbFund = New FendarenControls.FendarenLookUpEdit()
        Me.DateEditValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblFundCode = New System.Windows.Forms.Label()
        Me.LblValueDate = New System.Windows.Forms.Label()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUPTDetails.SuspendLayout()
        CType(Me.txtDistStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditLstPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditNAV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 369)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(502, 74)
        Me.pFooter.TabIndex = 33
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(383, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 70)
        Me.BtnSave.TabIndex = 10
        Me.BtnSave.Text = "BtnSave"
        '
        'grpUPTDetails
        '
        Me.grpUPTDetails.Controls.Add(Me.txtDistStatus)
        Me.grpUPTDetails.Controls.Add(Me.LblDistStatus)
        Me.grpUPTDetails.Controls.Add(Me.LblUnitInCirculation)
        Me.grpUPTDetails.Controls.Add(Me.CalcEditUnit)
        Me.grpUPTDetails.Controls.Add(Me.LblLastPrice)
        Me.grpUPTDetails.Controls.Add(Me.CalcEditLstPrice)
        Me.grpUPTDetails.Controls.Add(Me.LblPrice)
        Me.grpUPTDetails.Controls.Add(Me.LblNAV)
        Me.grpUPTDetails.Controls.Add(Me.CalcEditPrice)
        Me.grpUPTDetails.Controls.Add(Me.CalcEditNAV)
        Me.grpUPTDetails.Controls.Add(Me.cmbFund)
        Me.grpUPTDetails.Controls.Add(Me.DateEditValueDate)
        Me.grpUPTDetails.Controls.Add(Me.LblFundCode)
        Me.grpUPTDetails.Controls.Add(Me.LblValueDate)
        Me.grpUPTDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpUPTDetails.Location = New System.Drawing.Point(0, 62)
        Me.grpUPTDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpUPTDetails.Name = "grpUPTDetails"
        Me.grpUPTDetails.Size = New System.Drawing.Size(502, 307)
        Me.grpUPTDetails.TabIndex = 31
        Me.grpUPTDetails.Text = "Unit Pricing Input Dormant NAV"
        '
        'txtDistStatus
        '
        Me.txtDistStatus.Location = New System.Drawing.Point(223, 236)
        Me.txtDistStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDistStatus.Name = "txtDistStatus"
        Me.txtDistStatus.Properties.MaxLength = 5
        Me.txtDistStatus.Size = New System.Drawing.Size(146, 22)
        Me.txtDistStatus.TabIndex = 6
        '
        'LblDistStatus
        '
        Me.LblDistStatus.AutoSize = True
        Me.LblDistStatus.Location = New System.Drawing.Point(75, 240)
        Me.LblDistStatus.Name = "LblDistStatus"
        Me.LblDistStatus.Size = New System.Drawing.Size(87, 17)
        Me.LblDistStatus.TabIndex = 30
        Me.LblDistStatus.Text = "LblDistStatus"
        '
        'LblUnitInCirculation
        '
        Me.LblUnitInCirculation.AutoSize = True
        Me.LblUnitInCirculation.Location = New System.Drawing.Point(75, 208)
        Me.LblUnitInCirculation.Name = "LblUnitInCirculation"
        Me.LblUnitInCirculation.Size = New System.Drawing.Size(124, 17)
        Me.LblUnitInCirculation.TabIndex = 29
        Me.LblUnitInCirculation.Text = "LblUnitInCirculation"
        '
        'CalcEditUnit
        '
        Me.CalcEditUnit.Location = New System.Drawing.Point(223, 204)
        Me.CalcEditUnit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditUnit.Name = "CalcEditUnit"
        Me.CalcEditUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditUnit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditUnit.Properties.Mask.BeepOnError = True
        Me.CalcEditUnit.Properties.Mask.EditMask = "n2"
        Me.CalcEditUnit.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditUnit.TabIndex = 5
        '
        'LblLastPrice
        '
        Me.LblLastPrice.AutoSize = True
        Me.LblLastPrice.Location = New System.Drawing.Point(75, 176)
        Me.LblLastPrice.Name = "LblLastPrice"
        Me.LblLastPrice.Size = New System.Drawing.Size(79, 17)
        Me.LblLastPrice.TabIndex = 27
        Me.LblLastPrice.Text = "LblLastPrice"
        '
        'CalcEditLstPrice
        '
        Me.CalcEditLstPrice.Location = New System.Drawing.Point(223, 172)
        Me.CalcEditLstPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditLstPrice.Name = "CalcEditLstPrice"
        Me.CalcEditLstPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditLstPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditLstPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditLstPrice.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0"
        Me.CalcEditLstPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditLstPrice.Properties.Mask.BeepOnError = True
        Me.CalcEditLstPrice.Properties.Mask.EditMask = "n6"
        Me.CalcEditLstPrice.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditLstPrice.TabIndex = 4
        '
        'LblPrice
        '
        Me.LblPrice.AutoSize = True
        Me.LblPrice.Location = New System.Drawing.Point(75, 144)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(54, 17)
        Me.LblPrice.TabIndex = 25
        Me.LblPrice.Text = "LblPrice"
        '
        'LblNAV
        '
        Me.LblNAV.AutoSize = True
        Me.LblNAV.Location = New System.Drawing.Point(75, 112)
        Me.LblNAV.Name = "LblNAV"
        Me.LblNAV.Size = New System.Drawing.Size(50, 17)
        Me.LblNAV.TabIndex = 24
        Me.LblNAV.Text = "LblNAV"
        '
        'CalcEditPrice
        '
        Me.CalcEditPrice.Location = New System.Drawing.Point(223, 140)
        Me.CalcEditPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditPrice.Name = "CalcEditPrice"
        Me.CalcEditPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditPrice.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0"
        Me.CalcEditPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditPrice.Properties.Mask.BeepOnError = True
        Me.CalcEditPrice.Properties.Mask.EditMask = "n6"
        Me.CalcEditPrice.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditPrice.TabIndex = 3
        '
        'CalcEditNAV
        '
        Me.CalcEditNAV.Location = New System.Drawing.Point(223, 108)
        Me.CalcEditNAV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcEditNAV.Name = "CalcEditNAV"
        Me.CalcEditNAV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcEditNAV.Properties.Appearance.Options.UseBackColor = True
        Me.CalcEditNAV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcEditNAV.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.CalcEditNAV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcEditNAV.Properties.Mask.BeepOnError = True
        Me.CalcEditNAV.Properties.Mask.EditMask = "n2"
        Me.CalcEditNAV.Size = New System.Drawing.Size(146, 22)
        Me.CalcEditNAV.TabIndex = 2
        '
        'cmbFund
        '
        Me.cmbFund.Location = New System.Drawing.Point(223, 76)
        Me.cmbFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFund.Name = "cmbFund"
        Me.cmbFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFund.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFund.Properties.DropDownRows = 8
        Me.cmbFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFund.Properties.HotTrackItems = False
        Me.cmbFund.Properties.NullText = ""
        Me.cmbFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFund.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem15.Text = "Fund Code"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Option-1. Key in Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Fund List."
        SuperToolTip10.Items.Add(ToolTipTitleItem15)
        SuperToolTip10.Items.Add(ToolTipItem15)
        Me.cmbFund.SuperTip = SuperToolTip10
        Me.cmbFund.TabIndex = 1
        '
        'DateEditValueDate
        '
        Me.DateEditValueDate.EditValue = Nothing
        Me.DateEditValueDate.Location = New System.Drawing.Point(223, 44)
        Me.DateEditValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateEditValueDate.Name = "DateEditValueDate"
        Me.DateEditValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DateEditValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.DateEditValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditValueDate.Size = New System.Drawing.Size(175, 22)
        Me.DateEditValueDate.TabIndex = 0
        '
        'LblFundCode
        '
        Me.LblFundCode.AutoSize = True
        Me.LblFundCode.Location = New System.Drawing.Point(75, 80)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(88, 17)
        Me.LblFundCode.TabIndex = 21
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblValueDate
        '
        Me.LblValueDate.AutoSize = True
        Me.LblValueDate.Location = New System.Drawing.Point(75, 48)
        Me.LblValueDate.Name = "LblValueDate"
        Me.LblValueDate.Size = New System.Drawing.Size(86, 17)
        Me.LblValueDate.TabIndex = 20
        Me.LblValueDate.Text = "LblValueDate"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(502, 62)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'FormUnitPricingDormant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 443)
        Me.Controls.Add(Me.grpUPTDetails)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.pFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormUnitPricingDormant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUnitPricingDormant"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.grpUPTDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUPTDetails.ResumeLayout(False)
        Me.grpUPTDetails.PerformLayout()
        CType(Me.txtDistStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditLstPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditNAV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpUPTDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFund As FendarenControls.FendarenLookUpEdit
    Friend WithEvents DateEditValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblFundCode As System.Windows.Forms.Label
    Friend WithEvents LblValueDate As System.Windows.Forms.Label
    Friend WithEvents LblPrice As System.Windows.Forms.Label
    Friend WithEvents LblNAV As System.Windows.Forms.Label
    Friend WithEvents CalcEditPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcEditNAV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblUnitInCirculation As System.Windows.Forms.Label
    Friend WithEvents CalcEditUnit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LblLastPrice As System.Windows.Forms.Label
    Friend WithEvents CalcEditLstPrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDistStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDistStatus As System.Windows.Forms.Label
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
