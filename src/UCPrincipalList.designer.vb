<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCPrincipalList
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
        btnTag = New DevExpress.XtraEditors.SimpleButton()
        GridUC1 = New GridUC()
        btnRiskProfile = New DevExpress.XtraEditors.SimpleButton()
        btnFatcaDeclaration = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        ' 
        ' btnTag
        ' 
        btnTag.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        btnTag.Location = New Point(483, 80)
        btnTag.Name = "btnTag"
        btnTag.Size = New Size(100, 37)
        btnTag.TabIndex = 132
        btnTag.Text = "btnTag"
        ' 
        ' GridUC1
        ' 
        GridUC1._Title = "Principal"
        GridUC1.BackColor = Color.Transparent
        GridUC1.Dock = DockStyle.Fill
        GridUC1.Location = New Point(0, 0)
        GridUC1.Margin = New Padding(3, 4, 3, 4)
        GridUC1.Name = "GridUC1"
        GridUC1.Size = New Size(839, 480)
        GridUC1.TabIndex = 3
        ' 
        ' btnRiskProfile
        ' 
        btnRiskProfile.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        btnRiskProfile.Location = New Point(589, 80)
        btnRiskProfile.Name = "btnRiskProfile"
        btnRiskProfile.Size = New Size(100, 37)
        btnRiskProfile.TabIndex = 133
        btnRiskProfile.Text = "btnRiskProfile"
        ' 
        ' btnFatcaDeclaration
        ' 
        btnFatcaDeclaration.ImageOptions.Image = My.Resources.Resources.Fendaren_Mapping
        btnFatcaDeclaration.Location = New Point(694, 80)
        btnFatcaDeclaration.Name = "btnFatcaDeclaration"
        btnFatcaDeclaration.Size = New Size(142, 37)
        btnFatcaDeclaration.TabIndex = 134
        btnFatcaDeclaration.Text = "btnFatcaDeclaration"
        ' 
        ' UCPrincipalList
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(btnFatcaDeclaration)
        Controls.Add(btnRiskProfile)
        Controls.Add(btnTag)
        Controls.Add(GridUC1)
        Margin = New Padding(3, 2, 3, 2)
        Name = "UCPrincipalList"
        Size = New Size(839, 480)
        ResumeLayout(False)
    End Sub
    Friend WithEvents GridUC1 As GridUC
    Friend WithEvents btnTag As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRiskProfile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFatcaDeclaration As DevExpress.XtraEditors.SimpleButton

End Class
