<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockAlloProrateFees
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockAlloProrateFees))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LblBrokerageFee = New DevExpress.XtraEditors.LabelControl()
        Me.LblClearingFee = New DevExpress.XtraEditors.LabelControl()
        Me.LblStampDuty = New DevExpress.XtraEditors.LabelControl()
        Me.LblOtherFee = New DevExpress.XtraEditors.LabelControl()
        Me.LblFTranLevy = New DevExpress.XtraEditors.LabelControl()
        Me.LblFSalesTax = New DevExpress.XtraEditors.LabelControl()
        Me.LblFVAT = New DevExpress.XtraEditors.LabelControl()
        Me.TxtBrokerageFee = New DevExpress.XtraEditors.TextEdit()
        Me.TxtClearingFee = New DevExpress.XtraEditors.TextEdit()
        Me.TxtStampDuty = New DevExpress.XtraEditors.TextEdit()
        Me.TxtOtherFee = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFVAT = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFSalesTax = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFTranLevy = New DevExpress.XtraEditors.TextEdit()
        Me.TxtVAT = New DevExpress.XtraEditors.TextEdit()
        Me.LblVAT = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.TxtBrokerageFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtClearingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStampDuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFVAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFSalesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFTranLevy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(448, 50)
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
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnOK)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 318)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(448, 50)
        Me.PnFooter.TabIndex = 63
        '
        'BtnOK
        '
        Me.BtnOK.ImageOptions.Image = CType(resources.GetObject("BtnOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOK.Location = New System.Drawing.Point(336, 5)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(100, 40)
        Me.BtnOK.TabIndex = 8
        Me.BtnOK.Text = "BtnOK"
        '
        'LblBrokerageFee
        '
        Me.LblBrokerageFee.Location = New System.Drawing.Point(59, 79)
        Me.LblBrokerageFee.Name = "LblBrokerageFee"
        Me.LblBrokerageFee.Size = New System.Drawing.Size(80, 13)
        Me.LblBrokerageFee.TabIndex = 64
        Me.LblBrokerageFee.Text = "LblBrokerageFee"
        '
        'LblClearingFee
        '
        Me.LblClearingFee.Location = New System.Drawing.Point(59, 105)
        Me.LblClearingFee.Name = "LblClearingFee"
        Me.LblClearingFee.Size = New System.Drawing.Size(70, 13)
        Me.LblClearingFee.TabIndex = 66
        Me.LblClearingFee.Text = "LblClearingFee"
        '
        'LblStampDuty
        '
        Me.LblStampDuty.Location = New System.Drawing.Point(59, 131)
        Me.LblStampDuty.Name = "LblStampDuty"
        Me.LblStampDuty.Size = New System.Drawing.Size(66, 13)
        Me.LblStampDuty.TabIndex = 68
        Me.LblStampDuty.Text = "LblStampDuty"
        '
        'LblOtherFee
        '
        Me.LblOtherFee.Location = New System.Drawing.Point(59, 157)
        Me.LblOtherFee.Name = "LblOtherFee"
        Me.LblOtherFee.Size = New System.Drawing.Size(59, 13)
        Me.LblOtherFee.TabIndex = 70
        Me.LblOtherFee.Text = "LblOtherFee"
        '
        'LblFTranLevy
        '
        Me.LblFTranLevy.Location = New System.Drawing.Point(59, 261)
        Me.LblFTranLevy.Name = "LblFTranLevy"
        Me.LblFTranLevy.Size = New System.Drawing.Size(64, 13)
        Me.LblFTranLevy.TabIndex = 78
        Me.LblFTranLevy.Text = "LblFTranLevy"
        '
        'LblFSalesTax
        '
        Me.LblFSalesTax.Location = New System.Drawing.Point(59, 235)
        Me.LblFSalesTax.Name = "LblFSalesTax"
        Me.LblFSalesTax.Size = New System.Drawing.Size(62, 13)
        Me.LblFSalesTax.TabIndex = 76
        Me.LblFSalesTax.Text = "LblFSalesTax"
        '
        'LblFVAT
        '
        Me.LblFVAT.Location = New System.Drawing.Point(59, 209)
        Me.LblFVAT.Name = "LblFVAT"
        Me.LblFVAT.Size = New System.Drawing.Size(38, 13)
        Me.LblFVAT.TabIndex = 74
        Me.LblFVAT.Text = "LblFVAT"
        '
        'TxtBrokerageFee
        '
        Me.TxtBrokerageFee.Location = New System.Drawing.Point(231, 76)
        Me.TxtBrokerageFee.Name = "TxtBrokerageFee"
        Me.TxtBrokerageFee.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtBrokerageFee.Size = New System.Drawing.Size(150, 20)
        Me.TxtBrokerageFee.TabIndex = 0
        '
        'TxtClearingFee
        '
        Me.TxtClearingFee.Location = New System.Drawing.Point(231, 102)
        Me.TxtClearingFee.Name = "TxtClearingFee"
        Me.TxtClearingFee.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtClearingFee.Size = New System.Drawing.Size(150, 20)
        Me.TxtClearingFee.TabIndex = 1
        '
        'TxtStampDuty
        '
        Me.TxtStampDuty.Location = New System.Drawing.Point(231, 128)
        Me.TxtStampDuty.Name = "TxtStampDuty"
        Me.TxtStampDuty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtStampDuty.Size = New System.Drawing.Size(150, 20)
        Me.TxtStampDuty.TabIndex = 2
        '
        'TxtOtherFee
        '
        Me.TxtOtherFee.Location = New System.Drawing.Point(231, 154)
        Me.TxtOtherFee.Name = "TxtOtherFee"
        Me.TxtOtherFee.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOtherFee.Size = New System.Drawing.Size(150, 20)
        Me.TxtOtherFee.TabIndex = 3
        '
        'TxtFVAT
        '
        Me.TxtFVAT.Location = New System.Drawing.Point(231, 206)
        Me.TxtFVAT.Name = "TxtFVAT"
        Me.TxtFVAT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFVAT.Size = New System.Drawing.Size(150, 20)
        Me.TxtFVAT.TabIndex = 5
        '
        'TxtFSalesTax
        '
        Me.TxtFSalesTax.Location = New System.Drawing.Point(231, 232)
        Me.TxtFSalesTax.Name = "TxtFSalesTax"
        Me.TxtFSalesTax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFSalesTax.Size = New System.Drawing.Size(150, 20)
        Me.TxtFSalesTax.TabIndex = 6
        '
        'TxtFTranLevy
        '
        Me.TxtFTranLevy.Location = New System.Drawing.Point(231, 258)
        Me.TxtFTranLevy.Name = "TxtFTranLevy"
        Me.TxtFTranLevy.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFTranLevy.Size = New System.Drawing.Size(150, 20)
        Me.TxtFTranLevy.TabIndex = 7
        '
        'TxtVAT
        '
        Me.TxtVAT.Location = New System.Drawing.Point(231, 180)
        Me.TxtVAT.Name = "TxtVAT"
        Me.TxtVAT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtVAT.Size = New System.Drawing.Size(150, 20)
        Me.TxtVAT.TabIndex = 4
        '
        'LblVAT
        '
        Me.LblVAT.Location = New System.Drawing.Point(59, 183)
        Me.LblVAT.Name = "LblVAT"
        Me.LblVAT.Size = New System.Drawing.Size(32, 13)
        Me.LblVAT.TabIndex = 80
        Me.LblVAT.Text = "LblVAT"
        '
        'FormRadarStockAlloProrateFees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 368)
        Me.Controls.Add(Me.LblVAT)
        Me.Controls.Add(Me.TxtVAT)
        Me.Controls.Add(Me.TxtFTranLevy)
        Me.Controls.Add(Me.TxtFSalesTax)
        Me.Controls.Add(Me.TxtFVAT)
        Me.Controls.Add(Me.TxtOtherFee)
        Me.Controls.Add(Me.TxtStampDuty)
        Me.Controls.Add(Me.TxtClearingFee)
        Me.Controls.Add(Me.TxtBrokerageFee)
        Me.Controls.Add(Me.LblFTranLevy)
        Me.Controls.Add(Me.LblFSalesTax)
        Me.Controls.Add(Me.LblFVAT)
        Me.Controls.Add(Me.LblOtherFee)
        Me.Controls.Add(Me.LblStampDuty)
        Me.Controls.Add(Me.LblClearingFee)
        Me.Controls.Add(Me.LblBrokerageFee)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Icon = CType(resources.GetObject("FormRadarStockAlloProrateFees.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRadarStockAlloProrateFees"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockAlloProrateFees"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.TxtBrokerageFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtClearingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStampDuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFVAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFSalesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFTranLevy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblBrokerageFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblClearingFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStampDuty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblOtherFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFTranLevy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFSalesTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFVAT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBrokerageFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtClearingFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtStampDuty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtOtherFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFVAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFSalesTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFTranLevy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVAT As DevExpress.XtraEditors.LabelControl
End Class
