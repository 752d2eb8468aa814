<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGSTEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGSTEdit))
        Me.GSTInformation = New DevExpress.XtraEditors.GroupControl()
        Me.dtEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtGSTRate = New DevExpress.XtraEditors.TextEdit()
        Me.LblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCountry = New FendarenControls.FendarenLookUpEdit()
        Me.LblGSTNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGSTNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblGSTRate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.txtWHTTax = New DevExpress.XtraEditors.TextEdit()
        Me.LblWHTTax = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GSTInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GSTInformation.SuspendLayout()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGSTRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGSTNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWHTTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GSTInformation
        '
        Me.GSTInformation.Controls.Add(Me.txtWHTTax)
        Me.GSTInformation.Controls.Add(Me.LblWHTTax)
        Me.GSTInformation.Controls.Add(Me.dtEffectiveDate)
        Me.GSTInformation.Controls.Add(Me.LblEffectiveDate)
        Me.GSTInformation.Controls.Add(Me.txtGSTRate)
        Me.GSTInformation.Controls.Add(Me.LblCountry)
        Me.GSTInformation.Controls.Add(Me.CmbCountry)
        Me.GSTInformation.Controls.Add(Me.LblGSTNo)
        Me.GSTInformation.Controls.Add(Me.TxtGSTNo)
        Me.GSTInformation.Controls.Add(Me.LblGSTRate)
        Me.GSTInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GSTInformation.Location = New System.Drawing.Point(0, 62)
        Me.GSTInformation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GSTInformation.Name = "GSTInformation"
        Me.GSTInformation.Size = New System.Drawing.Size(535, 228)
        Me.GSTInformation.TabIndex = 53
        Me.GSTInformation.Text = "GST Rate Information"
        '
        'dtEffectiveDate
        '
        Me.dtEffectiveDate.EditValue = Nothing
        Me.dtEffectiveDate.Location = New System.Drawing.Point(219, 80)
        Me.dtEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtEffectiveDate.Name = "dtEffectiveDate"
        Me.dtEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtEffectiveDate.Size = New System.Drawing.Size(233, 22)
        Me.dtEffectiveDate.TabIndex = 8
        '
        'LblEffectiveDate
        '
        Me.LblEffectiveDate.Location = New System.Drawing.Point(96, 84)
        Me.LblEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEffectiveDate.Name = "LblEffectiveDate"
        Me.LblEffectiveDate.Size = New System.Drawing.Size(90, 16)
        Me.LblEffectiveDate.TabIndex = 7
        Me.LblEffectiveDate.Text = "LblEffectiveDate"
        '
        'txtGSTRate
        '
        Me.txtGSTRate.Location = New System.Drawing.Point(219, 143)
        Me.txtGSTRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGSTRate.Name = "txtGSTRate"
        Me.txtGSTRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGSTRate.Size = New System.Drawing.Size(233, 22)
        Me.txtGSTRate.TabIndex = 6
        '
        'LblCountry
        '
        Me.LblCountry.Location = New System.Drawing.Point(96, 53)
        Me.LblCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCountry.Name = "LblCountry"
        Me.LblCountry.Size = New System.Drawing.Size(60, 16)
        Me.LblCountry.TabIndex = 5
        Me.LblCountry.Text = "LblCountry"
        '
        'CmbCountry
        '
        Me.CmbCountry.Location = New System.Drawing.Point(219, 49)
        Me.CmbCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountry.Properties.DropDownRows = 8
        Me.CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountry.Properties.HotTrackItems = False
        Me.CmbCountry.Properties.NullText = ""
        Me.CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountry.Size = New System.Drawing.Size(233, 22)
        Me.CmbCountry.TabIndex = 1
        '
        'LblGSTNo
        '
        Me.LblGSTNo.Location = New System.Drawing.Point(96, 114)
        Me.LblGSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblGSTNo.Name = "LblGSTNo"
        Me.LblGSTNo.Size = New System.Drawing.Size(55, 16)
        Me.LblGSTNo.TabIndex = 0
        Me.LblGSTNo.Text = "LblGSTNo"
        '
        'TxtGSTNo
        '
        Me.TxtGSTNo.Location = New System.Drawing.Point(219, 111)
        Me.TxtGSTNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtGSTNo.Name = "TxtGSTNo"
        Me.TxtGSTNo.Size = New System.Drawing.Size(233, 22)
        Me.TxtGSTNo.TabIndex = 2
        '
        'LblGSTRate
        '
        Me.LblGSTRate.Location = New System.Drawing.Point(96, 146)
        Me.LblGSTRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblGSTRate.Name = "LblGSTRate"
        Me.LblGSTRate.Size = New System.Drawing.Size(66, 16)
        Me.LblGSTRate.TabIndex = 2
        Me.LblGSTRate.Text = "LblGSTRate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 290)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(535, 62)
        Me.PanelControl1.TabIndex = 52
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(413, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(535, 62)
        Me.PnHeader.TabIndex = 62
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
        Me.PicHeader.EditValue = My.Resources.Resources.GST2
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
        'txtWHTTax
        '
        Me.txtWHTTax.Location = New System.Drawing.Point(219, 177)
        Me.txtWHTTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWHTTax.Name = "txtWHTTax"
        Me.txtWHTTax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtWHTTax.Size = New System.Drawing.Size(233, 22)
        Me.txtWHTTax.TabIndex = 10
        '
        'LblWHTTax
        '
        Me.LblWHTTax.Location = New System.Drawing.Point(96, 180)
        Me.LblWHTTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblWHTTax.Name = "LblWHTTax"
        Me.LblWHTTax.Size = New System.Drawing.Size(66, 16)
        Me.LblWHTTax.TabIndex = 9
        Me.LblWHTTax.Text = "LblWHTTax"
        '
        'FormGSTEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 352)
        Me.Controls.Add(Me.GSTInformation)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "FormGSTEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGSTEdit"
        CType(Me.GSTInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GSTInformation.ResumeLayout(False)
        Me.GSTInformation.PerformLayout()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGSTRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGSTNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWHTTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GSTInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGSTNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbCountry As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblGSTRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGSTNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGSTRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtWHTTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblWHTTax As DevExpress.XtraEditors.LabelControl
End Class
