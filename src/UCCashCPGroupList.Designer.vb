<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCCashCPGroupList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCCashCPGroupList))
        Me.ImageListMain = New System.Windows.Forms.ImageList(Me.components)
        Me.GridUC1 = New GridUC()
        Me.SuspendLayout()
        '
        'ImageListMain
        '
        Me.ImageListMain.ImageStream = CType(resources.GetObject("ImageListMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListMain.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListMain.Images.SetKeyName(0, "user.png")
        '
        'GridUC1
        '
        Me.GridUC1._Title = "GridUC1"
        Me.GridUC1.BackColor = System.Drawing.Color.White
        Me.GridUC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUC1.Location = New System.Drawing.Point(0, 0)
        Me.GridUC1.Name = "GridUC1"
        Me.GridUC1.Size = New System.Drawing.Size(673, 396)
        Me.GridUC1.TabIndex = 6
        '
        'UCCashCPGroupList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridUC1)
        Me.Name = "UCCashCPGroupList"
        Me.Size = New System.Drawing.Size(673, 396)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridUC1 As GridUC
    Friend WithEvents ImageListMain As System.Windows.Forms.ImageList
End Class
