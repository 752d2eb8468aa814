<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCSODEODSDFList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCSODEODSDFList))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnSave1 = New System.Windows.Forms.ToolStripButton()
        Me.btnEdit1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRefresh1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExport1 = New System.Windows.Forms.ToolStripButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qScriptID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ScriptDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootScriptID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Sequence1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Sequence2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave1, Me.btnEdit1, Me.ToolStripSeparator4, Me.btnRefresh1, Me.ToolStripSeparator5, Me.btnExport1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 50)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(746, 25)
        Me.ToolStrip1.TabIndex = 18
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnSave1
        '
        Me.btnSave1.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave1.Name = "btnSave1"
        Me.btnSave1.Size = New System.Drawing.Size(51, 22)
        Me.btnSave1.Text = "Save"
        '
        'btnEdit1
        '
        Me.btnEdit1.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.btnEdit1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEdit1.Name = "btnEdit1"
        Me.btnEdit1.Size = New System.Drawing.Size(47, 22)
        Me.btnEdit1.Text = "Edit"
        Me.btnEdit1.ToolTipText = "Edit"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnRefresh1
        '
        Me.btnRefresh1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh1.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefresh1.Name = "btnRefresh1"
        Me.btnRefresh1.Size = New System.Drawing.Size(23, 22)
        Me.btnRefresh1.Text = "Refresh"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'btnExport1
        '
        Me.btnExport1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExport1.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.btnExport1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExport1.Name = "btnExport1"
        Me.btnExport1.Size = New System.Drawing.Size(23, 22)
        Me.btnExport1.Text = "Excel"
        Me.btnExport1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExport1.ToolTipText = "Export To Excel"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 75)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(746, 363)
        Me.GridControl1.TabIndex = 19
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qScriptID, Me.ScriptDesc, Me.RootScriptID, Me.Sequence1, Me.Sequence2, Me.KeyInDate, Me.KeyInBy})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'qScriptID
        '
        Me.qScriptID.Caption = "Script ID"
        Me.qScriptID.FieldName = "qScriptID"
        Me.qScriptID.Name = "qScriptID"
        Me.qScriptID.OptionsColumn.AllowEdit = False
        Me.qScriptID.Visible = True
        Me.qScriptID.VisibleIndex = 0
        '
        'ScriptDesc
        '
        Me.ScriptDesc.Caption = "Script Description"
        Me.ScriptDesc.FieldName = "ScriptDesc"
        Me.ScriptDesc.MinWidth = 300
        Me.ScriptDesc.Name = "ScriptDesc"
        Me.ScriptDesc.OptionsColumn.AllowEdit = False
        Me.ScriptDesc.Visible = True
        Me.ScriptDesc.VisibleIndex = 1
        Me.ScriptDesc.Width = 300
        '
        'RootScriptID
        '
        Me.RootScriptID.Caption = "Root Script ID"
        Me.RootScriptID.FieldName = "RootScriptID"
        Me.RootScriptID.Name = "RootScriptID"
        Me.RootScriptID.OptionsColumn.AllowEdit = False
        Me.RootScriptID.Visible = True
        Me.RootScriptID.VisibleIndex = 2
        '
        'Sequence1
        '
        Me.Sequence1.Caption = "Sequence1"
        Me.Sequence1.FieldName = "Sequence1"
        Me.Sequence1.Name = "Sequence1"
        Me.Sequence1.OptionsColumn.AllowEdit = False
        Me.Sequence1.Visible = True
        Me.Sequence1.VisibleIndex = 3
        '
        'Sequence2
        '
        Me.Sequence2.Caption = "Sequence2"
        Me.Sequence2.FieldName = "Sequence2"
        Me.Sequence2.Name = "Sequence2"
        Me.Sequence2.OptionsColumn.AllowEdit = False
        Me.Sequence2.Visible = True
        Me.Sequence2.VisibleIndex = 4
        '
        'KeyInDate
        '
        Me.KeyInDate.Caption = "Key In Date"
        Me.KeyInDate.FieldName = "KeyInDate"
        Me.KeyInDate.Name = "KeyInDate"
        Me.KeyInDate.OptionsColumn.AllowEdit = False
        Me.KeyInDate.Visible = True
        Me.KeyInDate.VisibleIndex = 5
        '
        'KeyInBy
        '
        Me.KeyInBy.Caption = "Key In By"
        Me.KeyInBy.FieldName = "KeyInBy"
        Me.KeyInBy.Name = "KeyInBy"
        Me.KeyInBy.OptionsColumn.AllowEdit = False
        Me.KeyInBy.Visible = True
        Me.KeyInBy.VisibleIndex = 6
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(746, 50)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(175, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "Start Of Day | End Of Day Script List"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'UCSODEODSDFList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "UCSODEODSDFList"
        Me.Size = New System.Drawing.Size(746, 438)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents btnSave1 As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents btnRefresh1 As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents btnExport1 As ToolStripButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ScriptDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RootScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sequence1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sequence2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEdit1 As ToolStripButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
