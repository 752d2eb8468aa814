<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWidgetSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWidgetSetting))
        Me.ChkWidget = New System.Windows.Forms.CheckedListBox()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'ChkWidget
        '
        Me.ChkWidget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkWidget.FormattingEnabled = True
        Me.ChkWidget.Location = New System.Drawing.Point(0, 0)
        Me.ChkWidget.Name = "ChkWidget"
        Me.ChkWidget.Size = New System.Drawing.Size(288, 301)
        Me.ChkWidget.Sorted = False
        Me.ChkWidget.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnSave.Location = New System.Drawing.Point(0, 257)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(288, 44)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "btnSave"
        '
        'FormWidgetSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 301)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ChkWidget)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormWidgetSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormWidgetSetting"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ChkWidget As CheckedListBox
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
End Class
