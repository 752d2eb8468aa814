<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCollateParam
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCollateParam))
        Me.pParam = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbMailGroup = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.grdV = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepParamType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepSubSearch = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtTaskName = New System.Windows.Forms.TextBox()
        Me.LblTaskName = New DevExpress.XtraEditors.LabelControl()
        Me.TabRpt = New DevExpress.XtraTab.XtraTabControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pgSample = New DevExpress.XtraTab.XtraTabPage()
        Me.grdSample = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepMap = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pParam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pParam.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbMailGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepParamType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepSubSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabRpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRpt.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pgSample.SuspendLayout()
        CType(Me.grdSample, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pParam
        '
        Me.pParam.Controls.Add(Me.PanelControl3)
        Me.pParam.Controls.Add(Me.PanelControl1)
        Me.pParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pParam.Location = New System.Drawing.Point(0, 0)
        Me.pParam.Name = "pParam"
        Me.pParam.Size = New System.Drawing.Size(674, 578)
        Me.pParam.TabIndex = 19
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Controls.Add(Me.TabRpt)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(670, 510)
        Me.PanelControl3.TabIndex = 35
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmbMailGroup)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.grd)
        Me.PanelControl2.Controls.Add(Me.txtTaskName)
        Me.PanelControl2.Controls.Add(Me.LblTaskName)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(666, 212)
        Me.PanelControl2.TabIndex = 34
        '
        'cmbMailGroup
        '
        Me.cmbMailGroup.Location = New System.Drawing.Point(114, 35)
        Me.cmbMailGroup.Name = "cmbMailGroup"
        Me.cmbMailGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbMailGroup.Properties.DropDownRows = 8
        Me.cmbMailGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMailGroup.Properties.HotTrackItems = False
        Me.cmbMailGroup.Properties.NullText = ""
        Me.cmbMailGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbMailGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbMailGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMailGroup.Size = New System.Drawing.Size(257, 20)
        Me.cmbMailGroup.TabIndex = 37
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 36
        Me.LabelControl1.Text = "LabelControl1"
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grd.Location = New System.Drawing.Point(2, 76)
        Me.grd.MainView = Me.grdV
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepParamType, Me.RepSubSearch})
        Me.grd.Size = New System.Drawing.Size(662, 134)
        Me.grd.TabIndex = 34
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdV})
        '
        'grdV
        '
        Me.grdV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn5, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.grdV.GridControl = Me.grd
        Me.grdV.Name = "grdV"
        Me.grdV.OptionsCustomization.AllowGroup = False
        Me.grdV.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "Parameter"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "Caption"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.ColumnEdit = Me.RepParamType
        Me.GridColumn2.FieldName = "Type"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        '
        'RepParamType
        '
        Me.RepParamType.AutoHeight = False
        Me.RepParamType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepParamType.Name = "RepParamType"
        Me.RepParamType.NullText = ""
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "DefValue"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.ColumnEdit = Me.RepSubSearch
        Me.GridColumn4.FieldName = "SubSearchInfo"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        '
        'RepSubSearch
        '
        Me.RepSubSearch.AutoHeight = False
        Me.RepSubSearch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepSubSearch.Name = "RepSubSearch"
        Me.RepSubSearch.NullText = ""
        '
        'txtTaskName
        '
        Me.txtTaskName.Location = New System.Drawing.Point(114, 8)
        Me.txtTaskName.Name = "txtTaskName"
        Me.txtTaskName.Size = New System.Drawing.Size(257, 21)
        Me.txtTaskName.TabIndex = 15
        '
        'LblTaskName
        '
        Me.LblTaskName.Location = New System.Drawing.Point(8, 8)
        Me.LblTaskName.Name = "LblTaskName"
        Me.LblTaskName.Size = New System.Drawing.Size(62, 13)
        Me.LblTaskName.TabIndex = 16
        Me.LblTaskName.Text = "LblTaskName"
        '
        'TabRpt
        '
        Me.TabRpt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TabRpt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabRpt.Location = New System.Drawing.Point(2, 244)
        Me.TabRpt.Name = "TabRpt"
        Me.TabRpt.SelectedTabPage = Me.pgSample
        Me.TabRpt.ShowToolTips = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabRpt.Size = New System.Drawing.Size(666, 264)
        Me.TabRpt.TabIndex = 33
        Me.TabRpt.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.pgSample})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(118, 26)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'pgSample
        '
        Me.pgSample.Controls.Add(Me.grdSample)
        Me.pgSample.Name = "pgSample"
        Me.pgSample.PageVisible = False
        Me.pgSample.Size = New System.Drawing.Size(660, 236)
        Me.pgSample.Text = "Sample"
        Me.pgSample.Tooltip = "Move the report by keyboard(< button and > button)"
        '
        'grdSample
        '
        Me.grdSample.Location = New System.Drawing.Point(128, 27)
        Me.grdSample.MainView = Me.GridView2
        Me.grdSample.Name = "grdSample"
        Me.grdSample.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepMap})
        Me.grdSample.Size = New System.Drawing.Size(400, 200)
        Me.grdSample.TabIndex = 0
        Me.grdSample.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView2.GridControl = Me.grdSample
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "Param"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.FieldName = "Type"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.ColumnEdit = Me.RepMap
        Me.GridColumn8.FieldName = "Mapping"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'RepMap
        '
        Me.RepMap.AutoHeight = False
        Me.RepMap.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepMap.Name = "RepMap"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 512)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(670, 64)
        Me.PanelControl1.TabIndex = 21
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = My.Resources.Resources.Fendaren_Add
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(980, 387)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 56)
        Me.SimpleButton1.TabIndex = 20
        Me.SimpleButton1.Text = "Save Task"
        Me.SimpleButton1.Visible = False
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = My.Resources.Resources.Fendaren_Save
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(980, 387)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(100, 56)
        Me.SimpleButton2.TabIndex = 14
        Me.SimpleButton2.Text = "Save Task"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(568, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 60)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "btnSave"
        '
        'FormCollateParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 578)
        Me.Controls.Add(Me.pParam)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(690, 617)
        Me.MinimumSize = New System.Drawing.Size(690, 617)
        Me.Name = "FormCollateParam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCollateParam"
        CType(Me.pParam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pParam.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbMailGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepParamType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepSubSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabRpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRpt.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pgSample.ResumeLayout(False)
        CType(Me.grdSample, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pParam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblTaskName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTaskName As System.Windows.Forms.TextBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabRpt As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepParamType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepSubSearch As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents cmbMailGroup As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pgSample As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdSample As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepMap As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
