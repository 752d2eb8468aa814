<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormExportByPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcClients = New DevExpress.XtraGrid.GridControl()
        Me.gvClients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblTotalSelected = New DevExpress.XtraEditors.LabelControl()
        Me.btnDownloadReport = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelProgress = New DevExpress.XtraEditors.LabelControl()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnGenerate)
        Me.GroupControl1.Controls.Add(Me.gcClients)
        Me.GroupControl1.Controls.Add(Me.lblTotalSelected)
        Me.GroupControl1.Controls.Add(Me.btnDownloadReport)
        Me.GroupControl1.Controls.Add(Me.ProgressBar)
        Me.GroupControl1.Controls.Add(Me.LabelProgress)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(801, 484)
        Me.GroupControl1.TabIndex = 16
        Me.GroupControl1.Text = "Export Details"
        '
        'gcClients
        '
        Me.gcClients.Location = New System.Drawing.Point(152, 76)
        Me.gcClients.MainView = Me.gvClients
        Me.gcClients.Name = "gcClients"
        Me.gcClients.Size = New System.Drawing.Size(627, 305)
        Me.gcClients.TabIndex = 91
        Me.gcClients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClients})
        '
        'gvClients
        '
        Me.gvClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientCode, Me.colFirstName})
        Me.gvClients.GridControl = Me.gcClients
        Me.gvClients.Name = "gvClients"
        Me.gvClients.OptionsSelection.MultiSelect = True
        Me.gvClients.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvClients.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.gvClients.OptionsView.ShowGroupPanel = False
        '
        'colClientCode
        '
        Me.colClientCode.Caption = "Client Code"
        Me.colClientCode.FieldName = "Principal"
        Me.colClientCode.MinWidth = 25
        Me.colClientCode.Name = "colClientCode"
        Me.colClientCode.Visible = True
        Me.colClientCode.VisibleIndex = 1
        Me.colClientCode.Width = 94
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "Client Name"
        Me.colFirstName.FieldName = "Firstname"
        Me.colFirstName.MinWidth = 25
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 2
        Me.colFirstName.Width = 94
        '
        'lblTotalSelected
        '
        Me.lblTotalSelected.Location = New System.Drawing.Point(6, 76)
        Me.lblTotalSelected.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblTotalSelected.Name = "lblTotalSelected"
        Me.lblTotalSelected.Size = New System.Drawing.Size(101, 16)
        Me.lblTotalSelected.TabIndex = 90
        Me.lblTotalSelected.Text = "Client Selected: 0"
        '
        'btnDownloadReport
        '
        Me.btnDownloadReport.Location = New System.Drawing.Point(602, 403)
        Me.btnDownloadReport.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnDownloadReport.Name = "btnDownloadReport"
        Me.btnDownloadReport.Size = New System.Drawing.Size(177, 47)
        Me.btnDownloadReport.TabIndex = 81
        Me.btnDownloadReport.Text = "&Download Reports"
        Me.btnDownloadReport.ToolTip = "Download reports for selected clients to local for review"
        '
        'ProgressBar
        '
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(2, 465)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(797, 17)
        Me.ProgressBar.TabIndex = 75
        '
        'LabelProgress
        '
        Me.LabelProgress.Location = New System.Drawing.Point(13, 439)
        Me.LabelProgress.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelProgress.Name = "LabelProgress"
        Me.LabelProgress.Size = New System.Drawing.Size(20, 16)
        Me.LabelProgress.TabIndex = 74
        Me.LabelProgress.Text = "....."
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(371, 403)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(177, 47)
        Me.btnGenerate.TabIndex = 92
        Me.btnGenerate.Text = "&Generate To ShareFolder"
        Me.btnGenerate.ToolTip = "Download reports for selected clients to local for review"
        '
        'FormExportByPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 484)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximumSize = New System.Drawing.Size(819, 531)
        Me.MinimumSize = New System.Drawing.Size(819, 531)
        Me.Name = "FormExportByPrincipal"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.gcClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcClients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblTotalSelected As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDownloadReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelProgress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
End Class
