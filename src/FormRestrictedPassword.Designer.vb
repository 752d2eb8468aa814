<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRestrictedPassword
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRestrictedPassword))
        Me.GrpPasswordHistory = New DevExpress.XtraEditors.GroupControl()
        Me.BtnRemovePass = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAddPass = New DevExpress.XtraEditors.SimpleButton()
        Me.LblPassword = New System.Windows.Forms.Label()
        Me.TxtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.ListPassword = New DevExpress.XtraEditors.ListBoxControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GrpPasswordHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPasswordHistory.SuspendLayout()
        CType(Me.TxtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpPasswordHistory
        '
        Me.GrpPasswordHistory.Controls.Add(Me.BtnRemovePass)
        Me.GrpPasswordHistory.Controls.Add(Me.BtnAddPass)
        Me.GrpPasswordHistory.Controls.Add(Me.LblPassword)
        Me.GrpPasswordHistory.Controls.Add(Me.TxtPassword)
        Me.GrpPasswordHistory.Controls.Add(Me.ListPassword)
        Me.GrpPasswordHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpPasswordHistory.Location = New System.Drawing.Point(0, 50)
        Me.GrpPasswordHistory.Name = "GrpPasswordHistory"
        Me.GrpPasswordHistory.Size = New System.Drawing.Size(484, 336)
        Me.GrpPasswordHistory.TabIndex = 19
        Me.GrpPasswordHistory.Text = "GrpPasswordHistory"
        '
        'BtnRemovePass
        '
        Me.BtnRemovePass.Location = New System.Drawing.Point(80, 99)
        Me.BtnRemovePass.Name = "BtnRemovePass"
        Me.BtnRemovePass.Size = New System.Drawing.Size(149, 23)
        Me.BtnRemovePass.TabIndex = 2
        Me.BtnRemovePass.Text = "BtnRemovePass"
        '
        'BtnAddPass
        '
        Me.BtnAddPass.Location = New System.Drawing.Point(80, 69)
        Me.BtnAddPass.Name = "BtnAddPass"
        Me.BtnAddPass.Size = New System.Drawing.Size(150, 23)
        Me.BtnAddPass.TabIndex = 1
        Me.BtnAddPass.Text = "BtnAddPass"
        '
        'LblPassword
        '
        Me.LblPassword.AutoSize = True
        Me.LblPassword.Location = New System.Drawing.Point(12, 46)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(66, 13)
        Me.LblPassword.TabIndex = 2
        Me.LblPassword.Text = "LblPassword"
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(80, 43)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPassword.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPassword.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "Password"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Enter Password to add to list" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.TxtPassword.SuperTip = SuperToolTip3
        Me.TxtPassword.TabIndex = 0
        '
        'ListPassword
        '
        Me.ListPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListPassword.Dock = System.Windows.Forms.DockStyle.Right
        Me.ListPassword.Location = New System.Drawing.Point(281, 20)
        Me.ListPassword.Name = "ListPassword"
        Me.ListPassword.Size = New System.Drawing.Size(201, 314)
        Me.ListPassword.SortOrder = System.Windows.Forms.SortOrder.Ascending
        Me.ListPassword.TabIndex = 3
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
        'FormRestrictedPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 386)
        Me.Controls.Add(Me.GrpPasswordHistory)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormRestrictedPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restricted Passwords"
        CType(Me.GrpPasswordHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPasswordHistory.ResumeLayout(False)
        Me.GrpPasswordHistory.PerformLayout()
        CType(Me.TxtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpPasswordHistory As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListPassword As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents TxtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblPassword As System.Windows.Forms.Label
    Friend WithEvents BtnRemovePass As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAddPass As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
