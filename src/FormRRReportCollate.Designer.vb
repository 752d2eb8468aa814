<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRRReportCollate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRRReportCollate))
        Me.pParam = New DevExpress.XtraEditors.PanelControl()
        Me.LayOut = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BtnPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.pParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pParam.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pParam
        '
        Me.pParam.Controls.Add(Me.LayOut)
        Me.pParam.Controls.Add(Me.Panel3)
        Me.pParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pParam.Location = New System.Drawing.Point(0, 0)
        Me.pParam.Name = "pParam"
        Me.pParam.Size = New System.Drawing.Size(304, 350)
        Me.pParam.TabIndex = 20
        '
        'LayOut
        '
        Me.LayOut.AutoScroll = True
        Me.LayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayOut.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.LayOut.Location = New System.Drawing.Point(2, 2)
        Me.LayOut.Name = "LayOut"
        Me.LayOut.Size = New System.Drawing.Size(300, 276)
        Me.LayOut.TabIndex = 23
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnPreview)
        Me.Panel3.Controls.Add(Me.BtnExport)
        Me.Panel3.Controls.Add(Me.BtnSend)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(2, 278)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 70)
        Me.Panel3.TabIndex = 22
        '
        'BtnPreview
        '
        Me.BtnPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPreview.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Browse
        Me.BtnPreview.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPreview.Location = New System.Drawing.Point(0, 0)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(100, 70)
        Me.BtnPreview.TabIndex = 8
        Me.BtnPreview.Text = "BtnPreview"
        '
        'BtnExport
        '
        Me.BtnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnExport.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Process
        Me.BtnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnExport.Location = New System.Drawing.Point(100, 0)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(100, 70)
        Me.BtnExport.TabIndex = 7
        Me.BtnExport.Text = "BtnExport"
        '
        'BtnSend
        '
        Me.BtnSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSend.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Print
        Me.BtnSend.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSend.Location = New System.Drawing.Point(200, 0)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(100, 70)
        Me.BtnSend.TabIndex = 6
        Me.BtnSend.Text = "BtnSend"
        '
        'FormRRReportCollate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 350)
        Me.Controls.Add(Me.pParam)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRRReportCollate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRRReportCollate"
        CType(Me.pParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pParam.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pParam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnSend As DevExpress.XtraEditors.SimpleButton
    Private WithEvents LayOut As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BtnPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
End Class
