<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCBankAcc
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
        Me.GridUC2 = New ObreRo.GridUC
        Me.SuspendLayout()
        '
        'GridUC2
        '
        Me.GridUC2._Title = "Bank Account SDF"
        Me.GridUC2.BackColor = System.Drawing.Color.Transparent
        Me.GridUC2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GridUC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUC2.Location = New System.Drawing.Point(0, 0)
        Me.GridUC2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.GridUC2.Name = "GridUC2"
        Me.GridUC2.Size = New System.Drawing.Size(1351, 1000)
        Me.GridUC2.TabIndex = 0
        '
        'UCBankAcc
        '
        Me.Controls.Add(Me.GridUC2)
        Me.Name = "UCBankAcc"
        Me.Size = New System.Drawing.Size(1351, 1000)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridUC1 As GridUC
    Friend WithEvents btnTag As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridUC2 As GridUC
End Class
