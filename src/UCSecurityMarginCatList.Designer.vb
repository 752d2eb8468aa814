<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCSecurityMarginCatList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCSecurityMarginCatList))
    Me.BtnUploadFile = New DevExpress.XtraEditors.SimpleButton()
    Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
    Me.GridUC1 = New GridUC()
    Me.SuspendLayout()
    '
    'BtnUploadFile
    '
    Me.BtnUploadFile.ImageOptions.Image = CType(resources.GetObject("BtnUploadFile.ImageOptions.Image"), System.Drawing.Image)
    Me.BtnUploadFile.Location = New System.Drawing.Point(567, 106)
    Me.BtnUploadFile.Name = "BtnUploadFile"
    Me.BtnUploadFile.Size = New System.Drawing.Size(120, 29)
    Me.BtnUploadFile.TabIndex = 6
    Me.BtnUploadFile.Text = "BtnUploadFile"
    '
    'BtnUpload
    '
    Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
    Me.BtnUpload.Location = New System.Drawing.Point(693, 106)
    Me.BtnUpload.Name = "BtnUpload"
    Me.BtnUpload.Size = New System.Drawing.Size(120, 29)
    Me.BtnUpload.TabIndex = 7
    Me.BtnUpload.Text = "BtnUpload"
    '
    'GridUC1
    '
    Me.GridUC1._Title = "Margin Category List"
    Me.GridUC1.BackColor = System.Drawing.Color.Transparent
    Me.GridUC1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridUC1.Location = New System.Drawing.Point(0, 0)
    Me.GridUC1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    Me.GridUC1.Name = "GridUC1"
    Me.GridUC1.Size = New System.Drawing.Size(976, 407)
    Me.GridUC1.TabIndex = 5
    '
    'UCSecurityMarginCatList
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.BtnUpload)
    Me.Controls.Add(Me.BtnUploadFile)
    Me.Controls.Add(Me.GridUC1)
    Me.Name = "UCSecurityMarginCatList"
    Me.Size = New System.Drawing.Size(976, 407)
    Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridUC1 As GridUC
    Friend WithEvents BtnUploadFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
End Class
