<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCFundCustodianTagging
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
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDownloadTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.GridUC1 = New ObreRo.GridUC()
        Me.SuspendLayout()
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Mapping
        Me.btnBatchUpload.Location = New System.Drawing.Point(941, 114)
        Me.btnBatchUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(162, 54)
        Me.btnBatchUpload.TabIndex = 133
        Me.btnBatchUpload.Text = "Batch Upload"
        '
        'btnDownloadTemplate
        '
        Me.btnDownloadTemplate.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Mapping
        Me.btnDownloadTemplate.Location = New System.Drawing.Point(718, 114)
        Me.btnDownloadTemplate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDownloadTemplate.Name = "btnDownloadTemplate"
        Me.btnDownloadTemplate.Size = New System.Drawing.Size(215, 54)
        Me.btnDownloadTemplate.TabIndex = 134
        Me.btnDownloadTemplate.Text = "Download Template "
        '
        'GridUC1
        '
        Me.GridUC1._Title = "Fund Custodian Tagging"
        Me.GridUC1.BackColor = System.Drawing.Color.Transparent
        Me.GridUC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUC1.Location = New System.Drawing.Point(0, 0)
        Me.GridUC1.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.GridUC1.Name = "GridUC1"
        Me.GridUC1.Size = New System.Drawing.Size(1107, 731)
        Me.GridUC1.TabIndex = 5
        '
        'UCFundCustodianTagging
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnDownloadTemplate)
        Me.Controls.Add(Me.btnBatchUpload)
        Me.Controls.Add(Me.GridUC1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UCFundCustodianTagging"
        Me.Size = New System.Drawing.Size(1107, 731)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridUC1 As GridUC
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDownloadTemplate As DevExpress.XtraEditors.SimpleButton
End Class
