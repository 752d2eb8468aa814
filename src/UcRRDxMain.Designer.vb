<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRRDxMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRRDxMain))
        Me.SplitContainerDxReport = New DevExpress.XtraEditors.SplitContainerControl()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TreeListDxReport = New DevExpress.XtraTreeList.TreeList()
        Me.ColTitle = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ColAW = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ImageCollectionDxReport = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.SplitContainerDxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerDxReport.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        CType(Me.TreeListDxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionDxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerDxReport
        '
        Me.SplitContainerDxReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerDxReport.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerDxReport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerDxReport.Name = "SplitContainerDxReport"
        '
        'SplitContainerDxReport.Panel1
        '
        Me.SplitContainerDxReport.Panel1.Controls.Add(Me.ToolStrip)
        Me.SplitContainerDxReport.Panel1.Controls.Add(Me.TreeListDxReport)
        Me.SplitContainerDxReport.Panel1.MinSize = 250
        Me.SplitContainerDxReport.Panel1.Text = "PnTreeList"
        '
        'SplitContainerDxReport.Panel2
        '
        Me.SplitContainerDxReport.Panel2.Text = "PnContain"
        Me.SplitContainerDxReport.Size = New System.Drawing.Size(1195, 862)
        Me.SplitContainerDxReport.SplitterPosition = 364
        Me.SplitContainerDxReport.TabIndex = 0
        Me.SplitContainerDxReport.Text = "SplitContainerControl1"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnRefresh})
        Me.ToolStrip.Location = New System.Drawing.Point(261, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(42, 27)
        Me.ToolStrip.TabIndex = 3
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'btnRefresh
        '
        Me.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(29, 24)
        Me.btnRefresh.Text = "Refresh"
        '
        'TreeListDxReport
        '
        Me.TreeListDxReport.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.ColTitle, Me.ColAW})
        Me.TreeListDxReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListDxReport.KeyFieldName = "AWT_ID"
        Me.TreeListDxReport.Location = New System.Drawing.Point(0, 0)
        Me.TreeListDxReport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TreeListDxReport.Name = "TreeListDxReport"
        Me.TreeListDxReport.OptionsBehavior.Editable = False
        Me.TreeListDxReport.ParentFieldName = "AWT_AWT_ID"
        Me.TreeListDxReport.Size = New System.Drawing.Size(364, 862)
        Me.TreeListDxReport.StateImageList = Me.ImageCollectionDxReport
        Me.TreeListDxReport.TabIndex = 0
        '
        'ColTitle
        '
        Me.ColTitle.Caption = "Report"
        Me.ColTitle.FieldName = "AWT_Title"
        Me.ColTitle.MinWidth = 34
        Me.ColTitle.Name = "ColTitle"
        Me.ColTitle.Visible = True
        Me.ColTitle.VisibleIndex = 0
        '
        'ColAW
        '
        Me.ColAW.Caption = "AW"
        Me.ColAW.FieldName = "AWT_AW_ID"
        Me.ColAW.Name = "ColAW"
        '
        'ImageCollectionDxReport
        '
        Me.ImageCollectionDxReport.ImageStream = CType(resources.GetObject("ImageCollectionDxReport.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionDxReport.InsertGalleryImage("pie_16x16.png", "office2013/chart/pie_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/chart/pie_16x16.png"), 0)
        Me.ImageCollectionDxReport.Images.SetKeyName(0, "pie_16x16.png")
        Me.ImageCollectionDxReport.InsertGalleryImage("chartsshowlegend_16x16.png", "office2013/chart/chartsshowlegend_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("office2013/chart/chartsshowlegend_16x16.png"), 1)
        Me.ImageCollectionDxReport.Images.SetKeyName(1, "chartsshowlegend_16x16.png")
        '
        'UcRRDxMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerDxReport)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRRDxMain"
        Me.Size = New System.Drawing.Size(1195, 862)
        CType(Me.SplitContainerDxReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDxReport.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.TreeListDxReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionDxReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerDxReport As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TreeListDxReport As DevExpress.XtraTreeList.TreeList
    Friend WithEvents ColTitle As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ColAW As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ImageCollectionDxReport As DevExpress.Utils.ImageCollection
    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents btnRefresh As ToolStripButton
End Class
