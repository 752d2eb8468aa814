<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWaiting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWaiting))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PnContent = New DevExpress.XtraEditors.PanelControl()
        Me.BtnCancelSett = New DevExpress.XtraEditors.SimpleButton()
        Me.LblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressB = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.PnContent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnContent.SuspendLayout()
        CType(Me.ProgressB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnContent
        '
        Me.PnContent.Appearance.BackColor = System.Drawing.Color.White
        Me.PnContent.Appearance.BackColor2 = System.Drawing.Color.Fuchsia
        Me.PnContent.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PnContent.Appearance.Options.UseBackColor = True
        Me.PnContent.Controls.Add(Me.BtnCancelSett)
        Me.PnContent.Controls.Add(Me.LblStatus)
        Me.PnContent.Controls.Add(Me.ProgressB)
        Me.PnContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnContent.Location = New System.Drawing.Point(0, 0)
        Me.PnContent.Name = "PnContent"
        Me.PnContent.Size = New System.Drawing.Size(374, 111)
        Me.PnContent.TabIndex = 0
        '
        'BtnCancelSett
        '
        Me.BtnCancelSett.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnCancelSett.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BtnCancelSett.Appearance.Options.UseForeColor = True
        Me.BtnCancelSett.ImageOptions.Image = CType(resources.GetObject("BtnCancelSett.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnCancelSett.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnCancelSett.Location = New System.Drawing.Point(134, 58)
        Me.BtnCancelSett.Name = "BtnCancelSett"
        Me.BtnCancelSett.Size = New System.Drawing.Size(114, 40)
        ToolTipTitleItem1.Text = "Cancel Progress"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To cancel the progress."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnCancelSett.SuperTip = SuperToolTip1
        Me.BtnCancelSett.TabIndex = 1
        Me.BtnCancelSett.Text = "Cancel"
        '
        'LblStatus
        '
        Me.LblStatus.Appearance.Options.UseTextOptions = True
        Me.LblStatus.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LblStatus.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblStatus.Location = New System.Drawing.Point(27, 55)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(325, 40)
        Me.LblStatus.TabIndex = 2
        '
        'ProgressB
        '
        Me.ProgressB.EditValue = 75
        Me.ProgressB.Location = New System.Drawing.Point(13, 14)
        Me.ProgressB.Name = "ProgressB"
        Me.ProgressB.Properties.EndColor = System.Drawing.Color.White
        Me.ProgressB.Properties.LookAndFeel.SkinName = "iMaginary"
        Me.ProgressB.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ProgressB.Properties.ShowTitle = True
        Me.ProgressB.Size = New System.Drawing.Size(350, 35)
        Me.ProgressB.TabIndex = 40
        '
        'FormWaiting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 111)
        Me.Controls.Add(Me.PnContent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormWaiting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.PnContent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnContent.ResumeLayout(False)
        CType(Me.ProgressB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnContent As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ProgressB As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BtnCancelSett As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblStatus As DevExpress.XtraEditors.LabelControl
End Class
