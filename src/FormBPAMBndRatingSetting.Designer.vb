<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBPAMBndRatingSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBPAMBndRatingSetting))
        Me.TabMain = New DevExpress.XtraTab.XtraTabControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabMain
        '
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.Location = New System.Drawing.Point(0, 62)
        Me.TabMain.Margin = New System.Windows.Forms.Padding(0)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.Size = New System.Drawing.Size(627, 341)
        Me.TabMain.TabIndex = 68
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnOK)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 403)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(627, 62)
        Me.PanelControl1.TabIndex = 67
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(500, 6)
        Me.BtnOK.LookAndFeel.SkinName = "Money Twins"
        Me.BtnOK.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(117, 49)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "BtnOK"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(627, 62)
        Me.PnHeader.TabIndex = 69
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(88, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(48, 16)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'FormBPAMBndRatingSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 465)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Company_Diamond
        Me.Name = "FormBPAMBndRatingSetting"
        Me.Text = "Form Bond Rating Setting"
        CType(Me.TabMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
