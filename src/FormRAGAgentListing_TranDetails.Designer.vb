<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentListing_TranDetails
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
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.GridControlAgentCommission = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAgentCommission = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.GridControlAgentCommission, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentCommission, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(899, 62)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(41, 24)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(48, 16)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'GridControlAgentCommission
        '
        Me.GridControlAgentCommission.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControlAgentCommission.Location = New System.Drawing.Point(0, 252)
        Me.GridControlAgentCommission.MainView = Me.GridViewAgentCommission
        Me.GridControlAgentCommission.Name = "GridControlAgentCommission"
        Me.GridControlAgentCommission.Size = New System.Drawing.Size(899, 230)
        Me.GridControlAgentCommission.TabIndex = 65
        Me.GridControlAgentCommission.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAgentCommission})
        '
        'GridViewAgentCommission
        '
        Me.GridViewAgentCommission.GridControl = Me.GridControlAgentCommission
        Me.GridViewAgentCommission.Name = "GridViewAgentCommission"
        '
        'FormRAGAgentListing_TranDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(899, 481)
        Me.Controls.Add(Me.GridControlAgentCommission)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.Image = My.Resources.Resources.Fendaren_Company_Diamond
        Me.Name = "FormRAGAgentListing_TranDetails"
        Me.Text = "FormRAGAgentListing_TranDetails"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.GridControlAgentCommission, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentCommission, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents GridControlAgentCommission As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAgentCommission As DevExpress.XtraGrid.Views.Grid.GridView
End Class
