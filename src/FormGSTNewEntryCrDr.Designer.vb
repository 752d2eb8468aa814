<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGSTNewEntryCrDr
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
        Me.PanelRemarks = New DevExpress.XtraEditors.PanelControl()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.ChkDebitNote = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelAmt = New DevExpress.XtraEditors.PanelControl()
        Me.LblServAmt = New DevExpress.XtraEditors.LabelControl()
        Me.TxtServAmt = New DevExpress.XtraEditors.TextEdit()
        Me.LblGSTAmt = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGSTAmt = New DevExpress.XtraEditors.TextEdit()
        Me.PanelInv = New DevExpress.XtraEditors.PanelControl()
        Me.LblInvNo = New DevExpress.XtraEditors.LabelControl()
        Me.TxtInvNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblOriginalInv = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOriginalInv = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'PanelRemarks
        '
        Me.PanelRemarks.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRemarks.Name = "PanelRemarks"
        Me.PanelRemarks.Size = New System.Drawing.Size(700, 40)
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(8, 9)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(110, 23)
        Me.LblRemarks.Text = "Remarks"
        '
        'TxtRemarks
        '
        Me.TxtRemarks.Location = New System.Drawing.Point(124, 9)
        Me.TxtRemarks.Name = "TxtRemarks"
        Me.TxtRemarks.Size = New System.Drawing.Size(160, 23)
        '
        'ChkDebitNote
        '
        Me.ChkDebitNote.Location = New System.Drawing.Point(290, 9)
        Me.ChkDebitNote.Name = "ChkDebitNote"
        Me.ChkDebitNote.Size = New System.Drawing.Size(120, 23)
        Me.ChkDebitNote.Properties.Caption = "Debit Note"
        '
        'PanelAmt
        '
        Me.PanelAmt.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAmt.Name = "PanelAmt"
        Me.PanelAmt.Size = New System.Drawing.Size(700, 40)
        '
        'LblServAmt
        '
        Me.LblServAmt.Location = New System.Drawing.Point(8, 9)
        Me.LblServAmt.Name = "LblServAmt"
        Me.LblServAmt.Size = New System.Drawing.Size(110, 23)
        Me.LblServAmt.Text = "Service Amount"
        '
        'TxtServAmt
        '
        Me.TxtServAmt.Location = New System.Drawing.Point(124, 9)
        Me.TxtServAmt.Name = "TxtServAmt"
        Me.TxtServAmt.Size = New System.Drawing.Size(160, 23)
        '
        'LblGSTAmt
        '
        Me.LblGSTAmt.Location = New System.Drawing.Point(290, 9)
        Me.LblGSTAmt.Name = "LblGSTAmt"
        Me.LblGSTAmt.Size = New System.Drawing.Size(110, 23)
        Me.LblGSTAmt.Text = "GST Amount"
        '
        'TxtGSTAmt
        '
        Me.TxtGSTAmt.Location = New System.Drawing.Point(406, 9)
        Me.TxtGSTAmt.Name = "TxtGSTAmt"
        Me.TxtGSTAmt.Size = New System.Drawing.Size(160, 23)
        '
        'PanelInv
        '
        Me.PanelInv.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInv.Name = "PanelInv"
        Me.PanelInv.Size = New System.Drawing.Size(700, 40)
        '
        'LblInvNo
        '
        Me.LblInvNo.Location = New System.Drawing.Point(8, 9)
        Me.LblInvNo.Name = "LblInvNo"
        Me.LblInvNo.Size = New System.Drawing.Size(110, 23)
        Me.LblInvNo.Text = "Note No."
        '
        'TxtInvNo
        '
        Me.TxtInvNo.Location = New System.Drawing.Point(124, 9)
        Me.TxtInvNo.Name = "TxtInvNo"
        Me.TxtInvNo.Size = New System.Drawing.Size(160, 23)
        '
        'LblOriginalInv
        '
        Me.LblOriginalInv.Location = New System.Drawing.Point(290, 9)
        Me.LblOriginalInv.Name = "LblOriginalInv"
        Me.LblOriginalInv.Size = New System.Drawing.Size(110, 23)
        Me.LblOriginalInv.Text = "Original Invoice"
        '
        'TxtOriginalInv
        '
        Me.TxtOriginalInv.Location = New System.Drawing.Point(406, 9)
        Me.TxtOriginalInv.Name = "TxtOriginalInv"
        Me.TxtOriginalInv.Size = New System.Drawing.Size(160, 23)
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(700, 40)
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(8, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(90, 23)
        Me.BtnSave.Text = "Save"
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(104, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(90, 23)
        Me.BtnCancel.Text = "Cancel"
        Me.PanelRemarks.Controls.Add(Me.LblRemarks)
        Me.PanelRemarks.Controls.Add(Me.TxtRemarks)
        Me.PanelRemarks.Controls.Add(Me.ChkDebitNote)
        Me.PanelAmt.Controls.Add(Me.LblServAmt)
        Me.PanelAmt.Controls.Add(Me.TxtServAmt)
        Me.PanelAmt.Controls.Add(Me.LblGSTAmt)
        Me.PanelAmt.Controls.Add(Me.TxtGSTAmt)
        Me.PanelInv.Controls.Add(Me.LblInvNo)
        Me.PanelInv.Controls.Add(Me.TxtInvNo)
        Me.PanelInv.Controls.Add(Me.LblOriginalInv)
        Me.PanelInv.Controls.Add(Me.TxtOriginalInv)
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Controls.Add(Me.BtnCancel)
        '
        'FormGSTNewEntryCrDr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.PanelRemarks)
        Me.Controls.Add(Me.PanelAmt)
        Me.Controls.Add(Me.PanelInv)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormGSTNewEntryCrDr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormGSTNewEntryCrDr"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelRemarks As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkDebitNote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelAmt As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblServAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtServAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblGSTAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGSTAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelInv As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblInvNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtInvNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOriginalInv As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOriginalInv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
End Class
