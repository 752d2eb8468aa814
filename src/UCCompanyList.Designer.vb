<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCCompanyList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        GridUC1 = New GridUC()
        SuspendLayout()
        ' 
        ' GridUC1
        ' 
        GridUC1._Title = "Company List"
        GridUC1.BackColor = Color.Transparent
        GridUC1.Dock = DockStyle.Fill
        GridUC1.Location = New Point(0, 0)
        GridUC1.Margin = New Padding(5, 5, 5, 5)
        GridUC1.Name = "GridUC1"
        GridUC1.Size = New Size(817, 615)
        GridUC1.TabIndex = 3
        ' 
        ' UCCompanyList
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(GridUC1)
        Margin = New Padding(3, 4, 3, 4)
        Name = "UCCompanyList"
        Size = New Size(817, 615)
        ResumeLayout(False)
    End Sub

    Friend WithEvents GridUC1 As GridUC

End Class
