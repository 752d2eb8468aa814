<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCFundList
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
        Me.GridUC1 = New ObreRo.GridUC()
        Me.btnTag = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'GridUC1
        '
        Me.GridUC1._Title = "Fund"
        Me.GridUC1.BackColor = System.Drawing.Color.Transparent
        Me.GridUC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridUC1.Location = New System.Drawing.Point(0, 0)
        Me.GridUC1.Margin = New System.Windows.Forms.Padding(5)
        Me.GridUC1.Name = "GridUC1"
        Me.GridUC1.Size = New System.Drawing.Size(779, 512)
        Me.GridUC1.TabIndex = 2
        '
        'btnTag
        '
        Me.btnTag.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        Me.btnTag.Location = New System.Drawing.Point(562, 98)
        Me.btnTag.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTag.Name = "btnTag"
        Me.btnTag.Size = New System.Drawing.Size(114, 43)
        Me.btnTag.TabIndex = 133
        Me.btnTag.Text = "btnTag"
        '
        'UCFundList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnTag)
        Me.Controls.Add(Me.GridUC1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCFundList"
        Me.Size = New System.Drawing.Size(779, 512)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridUC1 As GridUC
    Friend WithEvents btnTag As DevExpress.XtraEditors.SimpleButton


End Class
