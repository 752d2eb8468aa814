<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRRReportPreview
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRRReportPreview))
		Me.CRViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
		Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.cmbExport = New System.Windows.Forms.ToolStripComboBox()
		Me.btnExport = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.btnEmail = New System.Windows.Forms.ToolStripButton()
		Me.btnDownload = New System.Windows.Forms.ToolStripButton()
		Me.btnDownloadAll = New System.Windows.Forms.ToolStripButton()
		Me.exportCrystalReportBtn = New System.Windows.Forms.ToolStripButton()
		Me.ToolStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'CRViewer
		'
		Me.CRViewer.ActiveViewIndex = -1
		Me.CRViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.CRViewer.Cursor = System.Windows.Forms.Cursors.Default
		Me.CRViewer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CRViewer.Location = New System.Drawing.Point(0, 0)
		Me.CRViewer.Name = "CRViewer"
		Me.CRViewer.Size = New System.Drawing.Size(1274, 578)
		Me.CRViewer.TabIndex = 1
		Me.CRViewer.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
		Me.CRViewer.ToolPanelWidth = 150
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
		Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbExport, Me.btnExport, Me.ToolStripSeparator1, Me.btnEmail, Me.btnDownload, Me.btnDownloadAll, Me.exportCrystalReportBtn})
		Me.ToolStrip1.Location = New System.Drawing.Point(450, 3)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStrip1.Size = New System.Drawing.Size(321, 27)
		Me.ToolStrip1.TabIndex = 4
		Me.ToolStrip1.Text = "ToolStrip1"
		'
		'cmbExport
		'
		Me.cmbExport.Items.AddRange(New Object() {"Text File (*.txt)", "CSV File (*.csv)", "PDF File (*.pdf)", "MS Word (*.doc)", "MS Excel 97-2003 (*.xls)", "MS Excel (*.xlsx)", "Rich Text (*.rtf)", "XML File (*.xml)"})
		Me.cmbExport.Name = "cmbExport"
		Me.cmbExport.Size = New System.Drawing.Size(150, 27)
		Me.cmbExport.Text = "--- Export Format ---"
		Me.cmbExport.ToolTipText = "Export Format"
		'
		'btnExport
		'
		Me.btnExport.CheckOnClick = True
		Me.btnExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.btnExport.Image = My.Resources.Resources.Fendaren_Save
		Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnExport.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnExport.Name = "btnExport"
		Me.btnExport.Size = New System.Drawing.Size(24, 24)
		Me.btnExport.Text = "Export"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
		'
		'btnEmail
		'
		Me.btnEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.btnEmail.Image = My.Resources.Resources.Send
		Me.btnEmail.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnEmail.Name = "btnEmail"
		Me.btnEmail.Size = New System.Drawing.Size(24, 24)
		Me.btnEmail.Text = "Email"
		'
		'btnDownload
		'
		Me.btnDownload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.btnDownload.Image = My.Resources.Resources.Download
		Me.btnDownload.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnDownload.Name = "btnDownload"
		Me.btnDownload.Size = New System.Drawing.Size(24, 24)
		Me.btnDownload.Text = "Download"
		'
		'btnDownloadAll
		'
		Me.btnDownloadAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.btnDownloadAll.Image = CType(resources.GetObject("btnDownloadAll.Image"), System.Drawing.Image)
		Me.btnDownloadAll.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnDownloadAll.Name = "btnDownloadAll"
		Me.btnDownloadAll.Size = New System.Drawing.Size(24, 24)
		Me.btnDownloadAll.Text = "DownloadAll"
		'
		'exportCrystalReportBtn
		'
		Me.exportCrystalReportBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.exportCrystalReportBtn.Image = My.Resources.Resources.Fendaren_Upload
		Me.exportCrystalReportBtn.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.exportCrystalReportBtn.Name = "exportCrystalReportBtn"
		Me.exportCrystalReportBtn.Size = New System.Drawing.Size(24, 24)
		Me.exportCrystalReportBtn.Text = "Export Crystal Report"
		'
		'UCRRReportPreview
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.CRViewer)
		Me.Location = New System.Drawing.Point(4, 4)
		Me.Name = "UCRRReportPreview"
		Me.Size = New System.Drawing.Size(1274, 578)
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Private WithEvents CRViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
	Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
	Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
	Friend WithEvents cmbExport As System.Windows.Forms.ToolStripComboBox
	Friend WithEvents btnExport As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents btnEmail As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnDownload As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnDownloadAll As System.Windows.Forms.ToolStripButton
	Friend WithEvents exportCrystalReportBtn As ToolStripButton
End Class
