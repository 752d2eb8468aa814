<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBNDRatingAgency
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
        Me.PanelRating = New DevExpress.XtraEditors.PanelControl()
        Me.LblRating = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRating = New DevExpress.XtraEditors.TextEdit()
        Me.LblRatingStd = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRatingStd = New DevExpress.XtraEditors.TextEdit()
        Me.PanelAgency = New DevExpress.XtraEditors.PanelControl()
        Me.LblAgency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAgency = New DevExpress.XtraEditors.TextEdit()
        Me.LblRank = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRank = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'PanelRating
        '
        Me.PanelRating.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRating.Name = "PanelRating"
        Me.PanelRating.Size = New System.Drawing.Size(700, 40)
        '
        'LblRating
        '
        Me.LblRating.Location = New System.Drawing.Point(8, 9)
        Me.LblRating.Name = "LblRating"
        Me.LblRating.Size = New System.Drawing.Size(110, 23)
        Me.LblRating.Text = "Rating"
        '
        'TxtRating
        '
        Me.TxtRating.Location = New System.Drawing.Point(124, 9)
        Me.TxtRating.Name = "TxtRating"
        Me.TxtRating.Size = New System.Drawing.Size(160, 23)
        '
        'LblRatingStd
        '
        Me.LblRatingStd.Location = New System.Drawing.Point(290, 9)
        Me.LblRatingStd.Name = "LblRatingStd"
        Me.LblRatingStd.Size = New System.Drawing.Size(110, 23)
        Me.LblRatingStd.Text = "Rating Std"
        '
        'TxtRatingStd
        '
        Me.TxtRatingStd.Location = New System.Drawing.Point(406, 9)
        Me.TxtRatingStd.Name = "TxtRatingStd"
        Me.TxtRatingStd.Size = New System.Drawing.Size(160, 23)
        '
        'PanelAgency
        '
        Me.PanelAgency.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAgency.Name = "PanelAgency"
        Me.PanelAgency.Size = New System.Drawing.Size(700, 40)
        '
        'LblAgency
        '
        Me.LblAgency.Location = New System.Drawing.Point(8, 9)
        Me.LblAgency.Name = "LblAgency"
        Me.LblAgency.Size = New System.Drawing.Size(110, 23)
        Me.LblAgency.Text = "Agency"
        '
        'TxtAgency
        '
        Me.TxtAgency.Location = New System.Drawing.Point(124, 9)
        Me.TxtAgency.Name = "TxtAgency"
        Me.TxtAgency.Size = New System.Drawing.Size(160, 23)
        '
        'LblRank
        '
        Me.LblRank.Location = New System.Drawing.Point(290, 9)
        Me.LblRank.Name = "LblRank"
        Me.LblRank.Size = New System.Drawing.Size(110, 23)
        Me.LblRank.Text = "Rank"
        '
        'TxtRank
        '
        Me.TxtRank.Location = New System.Drawing.Point(406, 9)
        Me.TxtRank.Name = "TxtRank"
        Me.TxtRank.Size = New System.Drawing.Size(160, 23)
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
        Me.PanelRating.Controls.Add(Me.LblRating)
        Me.PanelRating.Controls.Add(Me.TxtRating)
        Me.PanelRating.Controls.Add(Me.LblRatingStd)
        Me.PanelRating.Controls.Add(Me.TxtRatingStd)
        Me.PanelAgency.Controls.Add(Me.LblAgency)
        Me.PanelAgency.Controls.Add(Me.TxtAgency)
        Me.PanelAgency.Controls.Add(Me.LblRank)
        Me.PanelAgency.Controls.Add(Me.TxtRank)
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Controls.Add(Me.BtnCancel)
        '
        'FormBNDRatingAgency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.PanelRating)
        Me.Controls.Add(Me.PanelAgency)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormBNDRatingAgency"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormBNDRatingAgency"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelRating As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblRating As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRating As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRatingStd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRatingStd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelAgency As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblAgency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAgency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
End Class
