<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRRAutoParam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRRAutoParam))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PnlTitle = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblID = New DevExpress.XtraEditors.LabelControl()
        Me.lblPath = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.pParam = New DevExpress.XtraEditors.PanelControl()
        Me.PDetail = New DevExpress.XtraEditors.PanelControl()
        Me.lblRptPath = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRptID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTitle.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(439, 50)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PnlTitle
        '
        Me.PnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.PnlTitle.Controls.Add(Me.PictureBox1)
        Me.PnlTitle.Controls.Add(Me.Label1)
        Me.PnlTitle.Controls.Add(Me.LbTitle)
        Me.PnlTitle.Controls.Add(Me.LbSubTitle)
        Me.PnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.PnlTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlTitle.Name = "PnlTitle"
        Me.PnlTitle.Size = New System.Drawing.Size(442, 52)
        Me.PnlTitle.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Icon_Setting
        Me.PictureBox1.Location = New System.Drawing.Point(20, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(71, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Label1"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(70, 5)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 6
        Me.LbTitle.Text = "LbTitle"
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(256, 36)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(0, 16)
        Me.LbSubTitle.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl2.TabIndex = 14
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl1.TabIndex = 13
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(104, 13)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 13)
        Me.lblID.TabIndex = 14
        '
        'lblPath
        '
        Me.lblPath.Location = New System.Drawing.Point(104, 32)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(0, 13)
        Me.lblPath.TabIndex = 14
        '
        'btnOK
        '
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnOK.Location = New System.Drawing.Point(0, 495)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(442, 50)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "btnOK"
        '
        'pParam
        '
        Me.pParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pParam.Location = New System.Drawing.Point(0, 52)
        Me.pParam.Name = "pParam"
        Me.pParam.Size = New System.Drawing.Size(442, 443)
        Me.pParam.TabIndex = 18
        '
        'PDetail
        '
        Me.PDetail.Controls.Add(Me.lblRptPath)
        Me.PDetail.Controls.Add(Me.LabelControl4)
        Me.PDetail.Controls.Add(Me.lblRptID)
        Me.PDetail.Controls.Add(Me.LabelControl3)
        Me.PDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDetail.Location = New System.Drawing.Point(0, 448)
        Me.PDetail.Name = "PDetail"
        Me.PDetail.Size = New System.Drawing.Size(442, 47)
        Me.PDetail.TabIndex = 20
        '
        'lblRptPath
        '
        Me.lblRptPath.Location = New System.Drawing.Point(55, 25)
        Me.lblRptPath.Name = "lblRptPath"
        Me.lblRptPath.Size = New System.Drawing.Size(49, 13)
        Me.lblRptPath.TabIndex = 3
        Me.lblRptPath.Text = "lblRptPath"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 25)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "LabelControl4"
        '
        'lblRptID
        '
        Me.lblRptID.Location = New System.Drawing.Point(55, 6)
        Me.lblRptID.Name = "lblRptID"
        Me.lblRptID.Size = New System.Drawing.Size(38, 13)
        Me.lblRptID.TabIndex = 1
        Me.lblRptID.Text = "lblRptID"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "LabelControl3"
        '
        'FormRRAutoParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 545)
        Me.Controls.Add(Me.PDetail)
        Me.Controls.Add(Me.pParam)
        Me.Controls.Add(Me.PnlTitle)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnOK)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormRRAutoParam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRRAutoParam"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTitle.ResumeLayout(False)
        Me.PnlTitle.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PDetail.ResumeLayout(False)
        Me.PDetail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlTitle As System.Windows.Forms.Panel
    Friend WithEvents LbSubTitle As System.Windows.Forms.Label
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pParam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PDetail As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRptPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRptID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LbTitle As System.Windows.Forms.Label

End Class
