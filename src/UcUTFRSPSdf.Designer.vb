<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFRSPSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFRSPSdf))
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpRSPList = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRollPending = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImport = New DevExpress.XtraEditors.LabelControl()
        Me.txtGenerate = New DevExpress.XtraEditors.LabelControl()
        Me.txtBatchUpload = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dvpRSPList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnImport
        '
        Me.btnImport.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        Me.btnImport.Location = New System.Drawing.Point(242, 380)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(147, 45)
        Me.btnImport.TabIndex = 134
        Me.btnImport.Text = "btnImport"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(242, 165)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(147, 75)
        Me.btnBatchUpload.TabIndex = 136
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        Me.btnGenerate.Location = New System.Drawing.Point(242, 285)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(147, 45)
        Me.btnGenerate.TabIndex = 137
        Me.btnGenerate.Text = "btnGenerate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1160, 589)
        Me.PanelControl1.TabIndex = 138
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRollPending)
        Me.GroupBox1.Controls.Add(Me.SimpleButton2)
        Me.GroupBox1.Controls.Add(Me.SimpleButton1)
        Me.GroupBox1.Controls.Add(Me.btnImport)
        Me.GroupBox1.Controls.Add(Me.txtImport)
        Me.GroupBox1.Controls.Add(Me.btnGenerate)
        Me.GroupBox1.Controls.Add(Me.txtGenerate)
        Me.GroupBox1.Controls.Add(Me.btnBatchUpload)
        Me.GroupBox1.Controls.Add(Me.txtBatchUpload)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(705, 497)
        Me.GroupBox1.TabIndex = 139
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'btnRollPending
        '
        Me.btnRollPending.ImageOptions.Image = My.Resources.Resources.Fendaren_Import
        Me.btnRollPending.Location = New System.Drawing.Point(506, 31)
        Me.btnRollPending.Name = "btnRollPending"
        Me.btnRollPending.Size = New System.Drawing.Size(177, 88)
        Me.btnRollPending.TabIndex = 143
        Me.btnRollPending.Text = "Payment Gateway Msg"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = My.Resources.Resources.Fendaren_Import
        Me.SimpleButton2.Location = New System.Drawing.Point(254, 31)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(161, 88)
        Me.SimpleButton2.TabIndex = 142
        Me.SimpleButton2.Text = "Active RSP Record"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = My.Resources.Resources.Fendaren_Import
        Me.SimpleButton1.Location = New System.Drawing.Point(14, 31)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(149, 88)
        Me.SimpleButton1.TabIndex = 141
        Me.SimpleButton1.Text = "FPX E Mandate"
        '
        'txtImport
        '
        Me.txtImport.Location = New System.Drawing.Point(37, 392)
        Me.txtImport.Name = "txtImport"
        Me.txtImport.Size = New System.Drawing.Size(52, 16)
        Me.txtImport.TabIndex = 140
        Me.txtImport.Text = "txtImport"
        '
        'txtGenerate
        '
        Me.txtGenerate.Location = New System.Drawing.Point(37, 297)
        Me.txtGenerate.Name = "txtGenerate"
        Me.txtGenerate.Size = New System.Drawing.Size(66, 16)
        Me.txtGenerate.TabIndex = 139
        Me.txtGenerate.Text = "txtGenerate"
        '
        'txtBatchUpload
        '
        Me.txtBatchUpload.Location = New System.Drawing.Point(37, 193)
        Me.txtBatchUpload.Name = "txtBatchUpload"
        Me.txtBatchUpload.Size = New System.Drawing.Size(84, 16)
        Me.txtBatchUpload.TabIndex = 138
        Me.txtBatchUpload.Text = "txtBatchUpload"
        '
        'UcUTFRSPSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "UcUTFRSPSdf"
        Me.Size = New System.Drawing.Size(1160, 593)
        CType(Me.dvpRSPList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpRSPList As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtImport As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGenerate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBatchUpload As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRollPending As DevExpress.XtraEditors.SimpleButton
End Class
