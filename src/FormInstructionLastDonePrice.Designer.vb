<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInstructionLastDonePrice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInstructionLastDonePrice))
        Me.GrpLastDonePrice = New DevExpress.XtraEditors.GroupControl()
        Me.BtnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLastDonePrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtLastDonePrice = New DevExpress.XtraEditors.TextEdit()
        CType(Me.GrpLastDonePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLastDonePrice.SuspendLayout()
        CType(Me.txtLastDonePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpLastDonePrice
        '
        Me.GrpLastDonePrice.Controls.Add(Me.BtnOk)
        Me.GrpLastDonePrice.Controls.Add(Me.lblLastDonePrice)
        Me.GrpLastDonePrice.Controls.Add(Me.txtLastDonePrice)
        Me.GrpLastDonePrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpLastDonePrice.Location = New System.Drawing.Point(0, 0)
        Me.GrpLastDonePrice.Name = "GrpLastDonePrice"
        Me.GrpLastDonePrice.Size = New System.Drawing.Size(395, 125)
        Me.GrpLastDonePrice.TabIndex = 0
        Me.GrpLastDonePrice.Text = "GrpLastDonePrice"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(157, 74)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 2
        Me.BtnOk.Text = "BtnOk"
        '
        'lblLastDonePrice
        '
        Me.lblLastDonePrice.Location = New System.Drawing.Point(25, 51)
        Me.lblLastDonePrice.Name = "lblLastDonePrice"
        Me.lblLastDonePrice.Size = New System.Drawing.Size(78, 13)
        Me.lblLastDonePrice.TabIndex = 1
        Me.lblLastDonePrice.Text = "lblLastDonePrice"
        '
        'txtLastDonePrice
        '
        Me.txtLastDonePrice.EditValue = "0"
        Me.txtLastDonePrice.Location = New System.Drawing.Point(157, 48)
        Me.txtLastDonePrice.Name = "txtLastDonePrice"
        Me.txtLastDonePrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLastDonePrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtLastDonePrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLastDonePrice.Size = New System.Drawing.Size(200, 20)
        Me.txtLastDonePrice.TabIndex = 0
        '
        'FormInstructionLastDonePrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 125)
        Me.Controls.Add(Me.GrpLastDonePrice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormInstructionLastDonePrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormInstructionLastDonePrice"
        CType(Me.GrpLastDonePrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLastDonePrice.ResumeLayout(False)
        Me.GrpLastDonePrice.PerformLayout()
        CType(Me.txtLastDonePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpLastDonePrice As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblLastDonePrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLastDonePrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnOk As DevExpress.XtraEditors.SimpleButton
End Class
