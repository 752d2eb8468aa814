<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UCRoleList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRoleList))
        Me.ImageListMain = New System.Windows.Forms.ImageList(Me.components)
        Me.GridUC1 = New ObreRo.GridUC()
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
        Me.GridUC1._Title = "Role Management"
        Me.GridUC1.BackColor = System.Drawing.Color.Transparent
        Me.GridUC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUC1.Location = New System.Drawing.Point(0, 0)
        Me.GridUC1.Name = "GridUC1"
        Me.GridUC1.Size = New System.Drawing.Size(562, 367)
        Me.GridUC1.TabIndex = 4
        '
        'UCRoleList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridUC1)
        Me.Name = "UCRoleList"
        Me.Size = New System.Drawing.Size(562, 367)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageListMain As ImageList
    Friend WithEvents GridUC1 As ObreRo.GridUC
End Class
