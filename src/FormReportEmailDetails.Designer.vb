<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReportEmailDetails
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
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LblTo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTo = New DevExpress.XtraEditors.TextEdit()
        Me.LblSubject = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(700, 40)
        '
        'LblTo
        '
        Me.LblTo.Location = New System.Drawing.Point(8, 9)
        Me.LblTo.Name = "LblTo"
        Me.LblTo.Size = New System.Drawing.Size(110, 23)
        Me.LblTo.Text = "To"
        '
        'TxtTo
        '
        Me.TxtTo.Location = New System.Drawing.Point(124, 9)
        Me.TxtTo.Name = "TxtTo"
        Me.TxtTo.Size = New System.Drawing.Size(160, 23)
        '
        'LblSubject
        '
        Me.LblSubject.Location = New System.Drawing.Point(290, 9)
        Me.LblSubject.Name = "LblSubject"
        Me.LblSubject.Size = New System.Drawing.Size(110, 23)
        Me.LblSubject.Text = "Subject"
        '
        'TxtSubject
        '
        Me.TxtSubject.Location = New System.Drawing.Point(406, 9)
        Me.TxtSubject.Name = "TxtSubject"
        Me.TxtSubject.Size = New System.Drawing.Size(160, 23)
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(700, 40)
        '
        'BtnSend
        '
        Me.BtnSend.Location = New System.Drawing.Point(8, 9)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(90, 23)
        Me.BtnSend.Text = "Send"
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(104, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(90, 23)
        Me.BtnCancel.Text = "Cancel"
        Me.PanelControl2.Controls.Add(Me.LblTo)
        Me.PanelControl2.Controls.Add(Me.TxtTo)
        Me.PanelControl2.Controls.Add(Me.LblSubject)
        Me.PanelControl2.Controls.Add(Me.TxtSubject)
        Me.PanelControl1.Controls.Add(Me.BtnSend)
        Me.PanelControl1.Controls.Add(Me.BtnCancel)
        '
        'FormReportEmailDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormReportEmailDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormReportEmailDetails"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
End Class
