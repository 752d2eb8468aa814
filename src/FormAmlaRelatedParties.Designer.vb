<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAmlaRelatedParties
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
        Return
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAmlaRelatedParties))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.RPInformation = New DevExpress.XtraEditors.GroupControl()
        Me.txtDesignation = New DevExpress.XtraEditors.TextEdit()
        Me.txtShareHeld = New DevExpress.XtraEditors.CalcEdit()
        Me.TxtFullname = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblShareHeld = New DevExpress.XtraEditors.LabelControl()
        Me.dtEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblFullname = New DevExpress.XtraEditors.LabelControl()
        Me.LblNRIC = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNRIC = New DevExpress.XtraEditors.TextEdit()
        Me.LblDesignation = New DevExpress.XtraEditors.LabelControl()
        Me.dvpAmlaRelatedParties = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RPInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RPInformation.SuspendLayout()
        CType(Me.txtDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShareHeld.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFullname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNRIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAmlaRelatedParties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(549, 62)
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
        Me.PicHeader.EditValue = My.Resources.Resources.FundPool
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
        'RPInformation
        '
        Me.RPInformation.Controls.Add(Me.txtDesignation)
        Me.RPInformation.Controls.Add(Me.txtShareHeld)
        Me.RPInformation.Controls.Add(Me.TxtFullname)
        Me.RPInformation.Controls.Add(Me.PanelControl1)
        Me.RPInformation.Controls.Add(Me.LblShareHeld)
        Me.RPInformation.Controls.Add(Me.dtEffectiveDate)
        Me.RPInformation.Controls.Add(Me.LblEffectiveDate)
        Me.RPInformation.Controls.Add(Me.LblFullname)
        Me.RPInformation.Controls.Add(Me.LblNRIC)
        Me.RPInformation.Controls.Add(Me.TxtNRIC)
        Me.RPInformation.Controls.Add(Me.LblDesignation)
        Me.RPInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RPInformation.Location = New System.Drawing.Point(0, 62)
        Me.RPInformation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RPInformation.Name = "RPInformation"
        Me.RPInformation.Size = New System.Drawing.Size(549, 325)
        Me.RPInformation.TabIndex = 64
        Me.RPInformation.Text = "Related Parties Information"
        '
        'txtDesignation
        '
        Me.txtDesignation.Location = New System.Drawing.Point(219, 111)
        Me.txtDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDesignation.Name = "txtDesignation"
        Me.txtDesignation.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDesignation.Properties.Appearance.Options.UseBackColor = True
        Me.txtDesignation.Size = New System.Drawing.Size(233, 22)
        Me.txtDesignation.TabIndex = 2
        '
        'txtShareHeld
        '
        Me.txtShareHeld.Location = New System.Drawing.Point(219, 177)
        Me.txtShareHeld.Name = "txtShareHeld"
        Me.txtShareHeld.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtShareHeld.Size = New System.Drawing.Size(233, 22)
        Me.txtShareHeld.TabIndex = 4
        '
        'TxtFullname
        '
        Me.TxtFullname.Location = New System.Drawing.Point(219, 50)
        Me.TxtFullname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFullname.Name = "TxtFullname"
        Me.TxtFullname.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFullname.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFullname.Size = New System.Drawing.Size(233, 22)
        Me.TxtFullname.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpAmlaRelatedParties.SetValidationRule(Me.TxtFullname, ConditionValidationRule2)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 261)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(545, 62)
        Me.PanelControl1.TabIndex = 53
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
        'LblShareHeld
        '
        Me.LblShareHeld.Location = New System.Drawing.Point(96, 180)
        Me.LblShareHeld.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblShareHeld.Name = "LblShareHeld"
        Me.LblShareHeld.Size = New System.Drawing.Size(75, 16)
        Me.LblShareHeld.TabIndex = 9
        Me.LblShareHeld.Text = "LblShareHeld"
        '
        'dtEffectiveDate
        '
        Me.dtEffectiveDate.EditValue = Nothing
        Me.dtEffectiveDate.Location = New System.Drawing.Point(219, 143)
        Me.dtEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtEffectiveDate.Name = "dtEffectiveDate"
        Me.dtEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEffectiveDate.Size = New System.Drawing.Size(233, 22)
        Me.dtEffectiveDate.TabIndex = 3
        '
        'LblEffectiveDate
        '
        Me.LblEffectiveDate.Location = New System.Drawing.Point(96, 146)
        Me.LblEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblEffectiveDate.Name = "LblEffectiveDate"
        Me.LblEffectiveDate.Size = New System.Drawing.Size(90, 16)
        Me.LblEffectiveDate.TabIndex = 7
        Me.LblEffectiveDate.Text = "LblEffectiveDate"
        '
        'LblFullname
        '
        Me.LblFullname.Location = New System.Drawing.Point(96, 53)
        Me.LblFullname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFullname.Name = "LblFullname"
        Me.LblFullname.Size = New System.Drawing.Size(68, 16)
        Me.LblFullname.TabIndex = 5
        Me.LblFullname.Text = "LblFullname"
        '
        'LblNRIC
        '
        Me.LblNRIC.Location = New System.Drawing.Point(96, 84)
        Me.LblNRIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblNRIC.Name = "LblNRIC"
        Me.LblNRIC.Size = New System.Drawing.Size(44, 16)
        Me.LblNRIC.TabIndex = 0
        Me.LblNRIC.Text = "LblNRIC"
        '
        'TxtNRIC
        '
        Me.TxtNRIC.Location = New System.Drawing.Point(219, 81)
        Me.TxtNRIC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtNRIC.Name = "TxtNRIC"
        Me.TxtNRIC.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNRIC.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNRIC.Size = New System.Drawing.Size(233, 22)
        Me.TxtNRIC.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAmlaRelatedParties.SetValidationRule(Me.TxtNRIC, ConditionValidationRule1)
        '
        'LblDesignation
        '
        Me.LblDesignation.Location = New System.Drawing.Point(96, 114)
        Me.LblDesignation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDesignation.Name = "LblDesignation"
        Me.LblDesignation.Size = New System.Drawing.Size(82, 16)
        Me.LblDesignation.TabIndex = 2
        Me.LblDesignation.Text = "LblDesignation"
        '
        'FormAmlaRelatedParties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 387)
        Me.Controls.Add(Me.RPInformation)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormAmlaRelatedParties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormAmlaRelatedParties"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RPInformation.ResumeLayout(False)
        Me.RPInformation.PerformLayout()
        CType(Me.txtDesignation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShareHeld.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFullname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dtEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNRIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAmlaRelatedParties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RPInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblShareHeld As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFullname As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNRIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNRIC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDesignation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtFullname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtShareHeld As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtDesignation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpAmlaRelatedParties As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
