<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBlackOutUpload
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
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRun = New DevExpress.XtraEditors.SimpleButton()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(359, 50)
        Me.PnHeader.TabIndex = 79
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(97, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "BlackOut List Upload"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.IconUpload32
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
        Me.PnFooter.Controls.Add(Me.BtnRun)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 145)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(359, 60)
        Me.PnFooter.TabIndex = 78
        '
        'BtnRun
        '
        Me.BtnRun.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnRun.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRun.ImageOptions.Image = My.Resources.Resources.IconUpload32
        Me.BtnRun.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnRun.Location = New System.Drawing.Point(257, 2)
        Me.BtnRun.Name = "BtnRun"
        Me.BtnRun.Size = New System.Drawing.Size(100, 56)
        Me.BtnRun.TabIndex = 9
        Me.BtnRun.Text = "Upload"
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(12, 75)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(96, 13)
        Me.LblFundCode.TabIndex = 77
        Me.LblFundCode.Text = "Path and FileName :"
        '
        'FormBlackOutUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 205)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.LblFundCode)
        Me.Name = "FormBlackOutUpload"
        Me.Text = "BlackOut List Upload"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
End Class
