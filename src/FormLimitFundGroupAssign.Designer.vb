<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLimitFundGroupAssign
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitFundGroupAssign))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupFundGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ChkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtCode = New DevExpress.XtraEditors.TextEdit()
        Me.ChkListFund = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.TxtName = New DevExpress.XtraEditors.TextEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblCFG = New DevExpress.XtraEditors.LabelControl()
        Me.LblCFGName = New DevExpress.XtraEditors.LabelControl()
        Me.LblFund = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupFundGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupFundGroup.SuspendLayout()
        CType(Me.ChkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkListFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(354, 5)
        Me.BtnSave.LookAndFeel.SkinName = "Money Twins"
        Me.BtnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "BtnSave"
        '
        'GroupFundGroup
        '
        Me.GroupFundGroup.Controls.Add(Me.LblFund)
        Me.GroupFundGroup.Controls.Add(Me.LblCFGName)
        Me.GroupFundGroup.Controls.Add(Me.LblCFG)
        Me.GroupFundGroup.Controls.Add(Me.ChkListFund)
        Me.GroupFundGroup.Controls.Add(Me.ChkSelectAll)
        Me.GroupFundGroup.Controls.Add(Me.TxtCode)
        Me.GroupFundGroup.Controls.Add(Me.TxtName)
        Me.GroupFundGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupFundGroup.Location = New System.Drawing.Point(0, 50)
        Me.GroupFundGroup.Name = "GroupFundGroup"
        Me.GroupFundGroup.Size = New System.Drawing.Size(459, 386)
        Me.GroupFundGroup.TabIndex = 4
        Me.GroupFundGroup.Text = "GroupFundGroup"
        '
        'ChkSelectAll
        '
        Me.ChkSelectAll.Location = New System.Drawing.Point(18, 106)
        Me.ChkSelectAll.Name = "ChkSelectAll"
        Me.ChkSelectAll.Properties.Caption = "ChkSelectAll"
        Me.ChkSelectAll.Size = New System.Drawing.Size(75, 19)
        Me.ChkSelectAll.TabIndex = 9
        Me.ChkSelectAll.ToolTipTitle = "Select"
        '
        'TxtCode
        '
        Me.TxtCode.Enabled = False
        Me.TxtCode.Location = New System.Drawing.Point(292, 32)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtCode.TabIndex = 0
        '
        'ChkListFund
        '
        Me.ChkListFund.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkListFund.Location = New System.Drawing.Point(117, 84)
        Me.ChkListFund.Name = "ChkListFund"
        Me.ChkListFund.Size = New System.Drawing.Size(325, 295)
        ToolTipTitleItem1.Text = "Permission Sets"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Check the Permission Sets to assign to the role." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Multiple Permission Sets are" &
    " allowed.)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ChkListFund.SuperTip = SuperToolTip1
        Me.ChkListFund.TabIndex = 2
        '
        'TxtName
        '
        Me.TxtName.Enabled = False
        Me.TxtName.Location = New System.Drawing.Point(292, 58)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtName.Size = New System.Drawing.Size(150, 20)
        Me.TxtName.TabIndex = 1
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(459, 50)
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
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 436)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(459, 50)
        Me.PnFooter.TabIndex = 63
        '
        'LblCFG
        '
        Me.LblCFG.Location = New System.Drawing.Point(18, 35)
        Me.LblCFG.Name = "LblCFG"
        Me.LblCFG.Size = New System.Drawing.Size(33, 13)
        Me.LblCFG.TabIndex = 10
        Me.LblCFG.Text = "LblCFG"
        '
        'LblCFGName
        '
        Me.LblCFGName.Location = New System.Drawing.Point(18, 61)
        Me.LblCFGName.Name = "LblCFGName"
        Me.LblCFGName.Size = New System.Drawing.Size(60, 13)
        Me.LblCFGName.TabIndex = 11
        Me.LblCFGName.Text = "LblCFGName"
        '
        'LblFund
        '
        Me.LblFund.Location = New System.Drawing.Point(18, 87)
        Me.LblFund.Name = "LblFund"
        Me.LblFund.Size = New System.Drawing.Size(37, 13)
        Me.LblFund.TabIndex = 12
        Me.LblFund.Text = "LblFund"
        '
        'FormLimitFundGroupAssign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 486)
        Me.Controls.Add(Me.GroupFundGroup)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitFundGroupAssign"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitFundGroupAssign"
        CType(Me.GroupFundGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFundGroup.ResumeLayout(False)
        Me.GroupFundGroup.PerformLayout()
        CType(Me.ChkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkListFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupFundGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkListFund As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents TxtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblCFGName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCFG As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFund As DevExpress.XtraEditors.LabelControl
End Class
