<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRadarStockPrintConfirmation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockPrintConfirmation))
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblPurchase = New DevExpress.XtraEditors.LabelControl()
        Me.lblLocal = New DevExpress.XtraEditors.LabelControl()
        Me.rgLocal = New DevExpress.XtraEditors.RadioGroup()
        Me.rgPurchase = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rgLocal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgPurchase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnCancel)
        Me.PnFooter.Controls.Add(Me.BtnOK)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 339)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(490, 50)
        Me.PnFooter.TabIndex = 65
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.ImageOptions.Image = CType(resources.GetObject("BtnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCancel.Location = New System.Drawing.Point(322, 5)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(115, 40)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "BtnCancel"
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(195, 5)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(115, 40)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Text = "BtnOK"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(490, 50)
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
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblPurchase)
        Me.PanelControl1.Controls.Add(Me.lblLocal)
        Me.PanelControl1.Controls.Add(Me.rgLocal)
        Me.PanelControl1.Controls.Add(Me.rgPurchase)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(490, 289)
        Me.PanelControl1.TabIndex = 66
        '
        'lblPurchase
        '
        Me.lblPurchase.Location = New System.Drawing.Point(25, 181)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(54, 13)
        Me.lblPurchase.TabIndex = 2
        Me.lblPurchase.Text = "lblPurchase"
        '
        'lblLocal
        '
        Me.lblLocal.Location = New System.Drawing.Point(25, 71)
        Me.lblLocal.Name = "lblLocal"
        Me.lblLocal.Size = New System.Drawing.Size(34, 13)
        Me.lblLocal.TabIndex = 2
        Me.lblLocal.Text = "lblLocal"
        '
        'rgLocal
        '
        Me.rgLocal.Location = New System.Drawing.Point(148, 45)
        Me.rgLocal.Name = "rgLocal"
        Me.rgLocal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgLocal.Properties.Appearance.Options.UseBackColor = True
        Me.rgLocal.Properties.Columns = 3
        Me.rgLocal.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0.0R, "Local", True, 0.0R), New DevExpress.XtraEditors.Controls.RadioGroupItem(1.0R, "Foreign", True, 1.0R), New DevExpress.XtraEditors.Controls.RadioGroupItem(2.0R, "All", True, 2.0R)})
        Me.rgLocal.Size = New System.Drawing.Size(278, 65)
        Me.rgLocal.TabIndex = 0
        '
        'rgPurchase
        '
        Me.rgPurchase.Location = New System.Drawing.Point(148, 152)
        Me.rgPurchase.Name = "rgPurchase"
        Me.rgPurchase.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.rgPurchase.Properties.Appearance.Options.UseBackColor = True
        Me.rgPurchase.Properties.Columns = 3
        Me.rgPurchase.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("SP", "Purchase", True, "SP"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SS", "Sales", True, "SS"), New DevExpress.XtraEditors.Controls.RadioGroupItem("ALL", "All", True, "ALL")})
        Me.rgPurchase.Size = New System.Drawing.Size(278, 71)
        Me.rgPurchase.TabIndex = 1
        '
        'FormRadarStockPrintConfirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 389)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRadarStockPrintConfirmation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockPrintConfirmation"
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.rgLocal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgPurchase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLocal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgLocal As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rgPurchase As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblPurchase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
End Class
