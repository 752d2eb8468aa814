<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCounterPartyGroup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCounterPartyGroup))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GrpCounterPartyGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbCounterParty = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LblCounterParty = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblGroup = New System.Windows.Forms.Label()
        Me.TxtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.TxtGroup = New DevExpress.XtraEditors.TextEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpCounterPartyGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCounterPartyGroup.SuspendLayout()
        CType(Me.CmbCounterParty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpCounterPartyGroup
        '
        Me.GrpCounterPartyGroup.Controls.Add(Me.CmbCounterParty)
        Me.GrpCounterPartyGroup.Controls.Add(Me.LblCounterParty)
        Me.GrpCounterPartyGroup.Controls.Add(Me.LblDescription)
        Me.GrpCounterPartyGroup.Controls.Add(Me.LblGroup)
        Me.GrpCounterPartyGroup.Controls.Add(Me.TxtDescription)
        Me.GrpCounterPartyGroup.Controls.Add(Me.TxtGroup)
        Me.GrpCounterPartyGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCounterPartyGroup.Location = New System.Drawing.Point(0, 50)
        Me.GrpCounterPartyGroup.Name = "GrpCounterPartyGroup"
        Me.GrpCounterPartyGroup.Size = New System.Drawing.Size(484, 386)
        Me.GrpCounterPartyGroup.TabIndex = 15
        Me.GrpCounterPartyGroup.Text = "GrpCounterPartyGroup"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(379, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to Save the Changes"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSave.SuperTip = SuperToolTip1
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "BtnSave"
        '
        'CmbCounterParty
        '
        Me.CmbCounterParty.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbCounterParty.Location = New System.Drawing.Point(112, 85)
        Me.CmbCounterParty.Name = "CmbCounterParty"
        Me.CmbCounterParty.Size = New System.Drawing.Size(355, 273)
        Me.CmbCounterParty.TabIndex = 3
        '
        'LblCounterParty
        '
        Me.LblCounterParty.AutoSize = True
        Me.LblCounterParty.Location = New System.Drawing.Point(20, 85)
        Me.LblCounterParty.Name = "LblCounterParty"
        Me.LblCounterParty.Size = New System.Drawing.Size(85, 13)
        Me.LblCounterParty.TabIndex = 7
        Me.LblCounterParty.Text = "LblCounterParty"
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Location = New System.Drawing.Point(20, 62)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(73, 13)
        Me.LblDescription.TabIndex = 8
        Me.LblDescription.Text = "LblDescription"
        '
        'LblGroup
        '
        Me.LblGroup.AutoSize = True
        Me.LblGroup.Location = New System.Drawing.Point(20, 36)
        Me.LblGroup.Name = "LblGroup"
        Me.LblGroup.Size = New System.Drawing.Size(49, 13)
        Me.LblGroup.TabIndex = 6
        Me.LblGroup.Text = "LblGroup"
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(112, 59)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDescription.Size = New System.Drawing.Size(150, 20)
        Me.TxtDescription.TabIndex = 2
        '
        'TxtGroup
        '
        Me.TxtGroup.Location = New System.Drawing.Point(112, 33)
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGroup.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGroup.Size = New System.Drawing.Size(150, 20)
        Me.TxtGroup.TabIndex = 1
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 436)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(484, 50)
        Me.PnFooter.TabIndex = 51
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(484, 50)
        Me.PnHeader.TabIndex = 62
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
        'FormCounterPartyGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 486)
        Me.Controls.Add(Me.GrpCounterPartyGroup)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormCounterPartyGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormCounterPartyGroup"
        CType(Me.GrpCounterPartyGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCounterPartyGroup.ResumeLayout(False)
        Me.GrpCounterPartyGroup.PerformLayout()
        CType(Me.CmbCounterParty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpCounterPartyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbCounterParty As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LblCounterParty As Label
    Friend WithEvents LblDescription As Label
    Friend WithEvents LblGroup As Label
    Friend WithEvents TxtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtGroup As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
