<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDeveloper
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
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRollPending = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOTP = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKey = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SELDALIX_LoadCSV_AgentMiscCommTran = New DevExpress.XtraEditors.SimpleButton()
        Me.TemporaryqAgentCodeImport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtOTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(63, 43)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "FPX E Mandate"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(63, 167)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "Active RSP Record"
        '
        'btnRollPending
        '
        Me.btnRollPending.Location = New System.Drawing.Point(63, 288)
        Me.btnRollPending.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRollPending.Name = "btnRollPending"
        Me.btnRollPending.Size = New System.Drawing.Size(140, 87)
        Me.btnRollPending.TabIndex = 2
        Me.btnRollPending.Text = "Payment Gateway Msg"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(524, 412)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton3.TabIndex = 3
        Me.SimpleButton3.Text = "Error"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(63, 412)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton4.TabIndex = 4
        Me.SimpleButton4.Text = "Test Insert WF Statement"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(412, 82)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton5.TabIndex = 5
        Me.SimpleButton5.Text = "Test RSP"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(412, 199)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton6.TabIndex = 6
        Me.SimpleButton6.Text = "Reject RSP"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(266, 126)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(100, 36)
        Me.SimpleButton7.TabIndex = 7
        Me.SimpleButton7.Text = "Validate"
        '
        'txtOTP
        '
        Me.txtOTP.Location = New System.Drawing.Point(78, 132)
        Me.txtOTP.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtOTP.Name = "txtOTP"
        Me.txtOTP.Size = New System.Drawing.Size(162, 22)
        Me.txtOTP.TabIndex = 8
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleDescription = ""
        Me.PanelControl1.AccessibleName = ""
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtKey)
        Me.PanelControl1.Controls.Add(Me.SimpleButton8)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.txtOTP)
        Me.PanelControl1.Controls.Add(Me.SimpleButton7)
        Me.PanelControl1.Location = New System.Drawing.Point(63, 555)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(384, 176)
        Me.PanelControl1.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl3.TabIndex = 13
        Me.LabelControl3.Text = "Secret Key"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(78, 80)
        Me.txtKey.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Properties.ReadOnly = True
        Me.txtKey.Size = New System.Drawing.Size(301, 22)
        Me.txtKey.TabIndex = 12
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(164, 34)
        Me.SimpleButton8.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(100, 38)
        Me.SimpleButton8.TabIndex = 11
        Me.SimpleButton8.Text = "Generate Key"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(0, 135)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Enter PIN"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 16)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "Google Authenticator"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(721, 117)
        Me.SimpleButton9.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton9.TabIndex = 10
        Me.SimpleButton9.Text = "ClientEOD File"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Location = New System.Drawing.Point(696, 412)
        Me.SimpleButton10.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(140, 87)
        Me.SimpleButton10.TabIndex = 11
        Me.SimpleButton10.Text = "No Error"
        '
        'SELDALIX_LoadCSV_AgentMiscCommTran
        '
        Me.SELDALIX_LoadCSV_AgentMiscCommTran.Location = New System.Drawing.Point(524, 564)
        Me.SELDALIX_LoadCSV_AgentMiscCommTran.Name = "SELDALIX_LoadCSV_AgentMiscCommTran"
        Me.SELDALIX_LoadCSV_AgentMiscCommTran.Size = New System.Drawing.Size(255, 70)
        Me.SELDALIX_LoadCSV_AgentMiscCommTran.TabIndex = 12
        Me.SELDALIX_LoadCSV_AgentMiscCommTran.Text = "SELDALIX_LoadCSV_AgentMiscCommTran"
        '
        'TemporaryqAgentCodeImport
        '
        Me.TemporaryqAgentCodeImport.Location = New System.Drawing.Point(524, 670)
        Me.TemporaryqAgentCodeImport.Name = "TemporaryqAgentCodeImport"
        Me.TemporaryqAgentCodeImport.Size = New System.Drawing.Size(255, 58)
        Me.TemporaryqAgentCodeImport.TabIndex = 13
        Me.TemporaryqAgentCodeImport.Text = "TemporaryqAgentCodeImport"
        '
        'FormDeveloper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 911)
        Me.Controls.Add(Me.TemporaryqAgentCodeImport)
        Me.Controls.Add(Me.SELDALIX_LoadCSV_AgentMiscCommTran)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.btnRollPending)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormDeveloper"
        Me.Text = "FormDeveloper"
        CType(Me.txtOTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRollPending As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtOTP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SELDALIX_LoadCSV_AgentMiscCommTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TemporaryqAgentCodeImport As DevExpress.XtraEditors.SimpleButton
End Class
