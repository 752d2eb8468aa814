<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRole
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRole))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtRole = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LblPermission = New System.Windows.Forms.Label()
        Me.LblRole = New System.Windows.Forms.Label()
        Me.LblDesc = New System.Windows.Forms.Label()
        Me.DvpRole = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.lbReportPermission = New System.Windows.Forms.Label()
        Me.treeListReportPermission = New DevExpress.XtraTreeList.TreeList()
        Me.treelistPagePermission = New DevExpress.XtraTreeList.TreeList()
        CType(Me.TxtRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpRole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treeListReportPermission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treelistPagePermission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(733, 7)
        Me.BtnSave.LookAndFeel.SkinName = "Money Twins"
        Me.BtnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'TxtRole
        '
        Me.TxtRole.Location = New System.Drawing.Point(163, 81)
        Me.TxtRole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtRole.Name = "TxtRole"
        Me.TxtRole.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRole.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRole.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem1.Text = "Role"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Enter Role Name"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TxtRole.SuperTip = SuperToolTip1
        Me.TxtRole.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpRole.SetValidationRule(Me.TxtRole, ConditionValidationRule1)
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(163, 112)
        Me.TxtDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDescription.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDescription.Size = New System.Drawing.Size(175, 22)
        ToolTipTitleItem2.Text = "Description"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Enter Role Description"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TxtDescription.SuperTip = SuperToolTip2
        Me.TxtDescription.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpRole.SetValidationRule(Me.TxtDescription, ConditionValidationRule2)
        '
        'LblPermission
        '
        Me.LblPermission.AutoSize = True
        Me.LblPermission.Location = New System.Drawing.Point(26, 155)
        Me.LblPermission.Name = "LblPermission"
        Me.LblPermission.Size = New System.Drawing.Size(89, 17)
        Me.LblPermission.TabIndex = 1
        Me.LblPermission.Text = "LblPermission"
        '
        'LblRole
        '
        Me.LblRole.AutoSize = True
        Me.LblRole.Location = New System.Drawing.Point(44, 85)
        Me.LblRole.Name = "LblRole"
        Me.LblRole.Size = New System.Drawing.Size(51, 17)
        Me.LblRole.TabIndex = 1
        Me.LblRole.Text = "LblRole"
        '
        'LblDesc
        '
        Me.LblDesc.AutoSize = True
        Me.LblDesc.Location = New System.Drawing.Point(44, 114)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(55, 17)
        Me.LblDesc.TabIndex = 1
        Me.LblDesc.Text = "LblDesc"
        '
        'DvpRole
        '
        Me.DvpRole.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 621)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(862, 62)
        Me.PnFooter.TabIndex = 10
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(862, 62)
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
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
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
        'lbReportPermission
        '
        Me.lbReportPermission.AutoSize = True
        Me.lbReportPermission.Location = New System.Drawing.Point(442, 155)
        Me.lbReportPermission.Name = "lbReportPermission"
        Me.lbReportPermission.Size = New System.Drawing.Size(118, 17)
        Me.lbReportPermission.TabIndex = 64
        Me.lbReportPermission.Text = "Report Permission"
        '
        'treeListReportPermission
        '
        Me.treeListReportPermission.Location = New System.Drawing.Point(440, 175)
        Me.treeListReportPermission.Name = "treeListReportPermission"
        Me.treeListReportPermission.Size = New System.Drawing.Size(410, 427)
        Me.treeListReportPermission.TabIndex = 65
        '
        'treelistPagePermission
        '
        Me.treelistPagePermission.Location = New System.Drawing.Point(23, 175)
        Me.treelistPagePermission.Name = "treelistPagePermission"
        Me.treelistPagePermission.Size = New System.Drawing.Size(398, 428)
        Me.treelistPagePermission.TabIndex = 66
        '
        'FormRole
        '
        Me.AcceptButton = Me.BtnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 683)
        Me.Controls.Add(Me.treelistPagePermission)
        Me.Controls.Add(Me.treeListReportPermission)
        Me.Controls.Add(Me.lbReportPermission)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.TxtRole)
        Me.Controls.Add(Me.TxtDescription)
        Me.Controls.Add(Me.LblPermission)
        Me.Controls.Add(Me.LblDesc)
        Me.Controls.Add(Me.LblRole)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormRole.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormRole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRole"
        CType(Me.TxtRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpRole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treeListReportPermission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treelistPagePermission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtRole As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPermission As Label
    Friend WithEvents LblRole As Label
    Friend WithEvents LblDesc As Label
    Friend WithEvents DvpRole As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lbReportPermission As Label
    Friend WithEvents treeListReportPermission As DevExpress.XtraTreeList.TreeList
    Friend WithEvents treelistPagePermission As DevExpress.XtraTreeList.TreeList
End Class
