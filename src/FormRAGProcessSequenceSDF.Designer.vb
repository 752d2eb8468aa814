<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGProcessSequenceSDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGProcessSequenceSDF))
        Me.grpProcessDetails = New DevExpress.XtraEditors.GroupControl()
        Me.cmbProcessTypeID = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblProcessTypeID = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpSelection = New DevExpress.XtraEditors.GroupControl()
        Me.gcScriptListSelected = New DevExpress.XtraGrid.GridControl()
        Me.gvScriptListSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSequence = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSelScriptID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSelScriptDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcScriptList = New DevExpress.XtraGrid.GridControl()
        Me.gvScriptList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccScriptID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRootScriptID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccScriptDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnUp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDown = New DevExpress.XtraEditors.SimpleButton()
        Me.lblScriptList = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelScript = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpProcessDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProcessDetails.SuspendLayout()
        CType(Me.cmbProcessTypeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelection.SuspendLayout()
        CType(Me.gcScriptListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvScriptListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcScriptList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvScriptList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpProcessDetails
        '
        Me.grpProcessDetails.Controls.Add(Me.cmbProcessTypeID)
        Me.grpProcessDetails.Controls.Add(Me.lblProcessTypeID)
        Me.grpProcessDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpProcessDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpProcessDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpProcessDetails.Name = "grpProcessDetails"
        Me.grpProcessDetails.Size = New System.Drawing.Size(1019, 80)
        Me.grpProcessDetails.TabIndex = 26
        Me.grpProcessDetails.Text = "grpProcessDetails"
        '
        'cmbProcessTypeID
        '
        Me.cmbProcessTypeID.Location = New System.Drawing.Point(132, 41)
        Me.cmbProcessTypeID.Name = "cmbProcessTypeID"
        Me.cmbProcessTypeID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbProcessTypeID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbProcessTypeID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbProcessTypeID.Properties.Items.AddRange(New Object() {"EOM"})
        Me.cmbProcessTypeID.Size = New System.Drawing.Size(145, 22)
        Me.cmbProcessTypeID.TabIndex = 17
        '
        'lblProcessTypeID
        '
        Me.lblProcessTypeID.Location = New System.Drawing.Point(30, 44)
        Me.lblProcessTypeID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblProcessTypeID.Name = "lblProcessTypeID"
        Me.lblProcessTypeID.Size = New System.Drawing.Size(81, 16)
        Me.lblProcessTypeID.TabIndex = 16
        Me.lblProcessTypeID.Text = "Process Type:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblRemarks)
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 509)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1019, 78)
        Me.PanelControl1.TabIndex = 27
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblRemarks.Appearance.Options.UseFont = True
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(20, 7)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(67, 17)
        Me.lblRemarks.TabIndex = 21
        Me.lblRemarks.Text = "lblRemarks"
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClear.Location = New System.Drawing.Point(783, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(117, 74)
        Me.btnClear.TabIndex = 6
        Me.btnClear.Text = "btnClear"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(900, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(117, 74)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "btnSave"
        '
        'grpSelection
        '
        Me.grpSelection.Controls.Add(Me.gcScriptListSelected)
        Me.grpSelection.Controls.Add(Me.PanelControl5)
        Me.grpSelection.Controls.Add(Me.gcScriptList)
        Me.grpSelection.Controls.Add(Me.PanelControl2)
        Me.grpSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSelection.Location = New System.Drawing.Point(0, 80)
        Me.grpSelection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSelection.Name = "grpSelection"
        Me.grpSelection.Size = New System.Drawing.Size(1019, 429)
        Me.grpSelection.TabIndex = 28
        Me.grpSelection.Text = "grpSelection"
        '
        'gcScriptListSelected
        '
        Me.gcScriptListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcScriptListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcScriptListSelected.Location = New System.Drawing.Point(539, 71)
        Me.gcScriptListSelected.MainView = Me.gvScriptListSelected
        Me.gcScriptListSelected.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcScriptListSelected.Name = "gcScriptListSelected"
        Me.gcScriptListSelected.Size = New System.Drawing.Size(478, 356)
        Me.gcScriptListSelected.TabIndex = 5
        Me.gcScriptListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvScriptListSelected, Me.GridView3})
        '
        'gvScriptListSelected
        '
        Me.gvScriptListSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSequence, Me.gccSelScriptID, Me.gccSelScriptDesc})
        Me.gvScriptListSelected.DetailHeight = 431
        Me.gvScriptListSelected.GridControl = Me.gcScriptListSelected
        Me.gvScriptListSelected.Name = "gvScriptListSelected"
        Me.gvScriptListSelected.OptionsBehavior.Editable = False
        Me.gvScriptListSelected.OptionsCustomization.AllowGroup = False
        Me.gvScriptListSelected.OptionsView.ColumnAutoWidth = False
        Me.gvScriptListSelected.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.gvScriptListSelected.OptionsView.ShowGroupPanel = False
        Me.gvScriptListSelected.OptionsView.ShowIndicator = False
        '
        'gccSequence
        '
        Me.gccSequence.Caption = "gccSequence"
        Me.gccSequence.FieldName = "Sequence"
        Me.gccSequence.MinWidth = 23
        Me.gccSequence.Name = "gccSequence"
        Me.gccSequence.Visible = True
        Me.gccSequence.VisibleIndex = 0
        Me.gccSequence.Width = 87
        '
        'gccSelScriptID
        '
        Me.gccSelScriptID.Caption = "gccSelScriptID"
        Me.gccSelScriptID.FieldName = "qScriptID"
        Me.gccSelScriptID.MinWidth = 23
        Me.gccSelScriptID.Name = "gccSelScriptID"
        Me.gccSelScriptID.Visible = True
        Me.gccSelScriptID.VisibleIndex = 1
        Me.gccSelScriptID.Width = 87
        '
        'gccSelScriptDesc
        '
        Me.gccSelScriptDesc.Caption = "gccSelScriptDesc"
        Me.gccSelScriptDesc.FieldName = "Description"
        Me.gccSelScriptDesc.MinWidth = 23
        Me.gccSelScriptDesc.Name = "gccSelScriptDesc"
        Me.gccSelScriptDesc.Visible = True
        Me.gccSelScriptDesc.VisibleIndex = 2
        Me.gccSelScriptDesc.Width = 87
        '
        'GridView3
        '
        Me.GridView3.DetailHeight = 431
        Me.GridView3.GridControl = Me.gcScriptListSelected
        Me.GridView3.Name = "GridView3"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnRemove)
        Me.PanelControl5.Controls.Add(Me.btnAdd)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(481, 71)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(58, 356)
        Me.PanelControl5.TabIndex = 22
        '
        'btnRemove
        '
        Me.btnRemove.ImageOptions.Image = CType(resources.GetObject("btnRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnRemove.Location = New System.Drawing.Point(6, 207)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(47, 49)
        Me.btnRemove.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.ImageOptions.Image = CType(resources.GetObject("btnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(6, 150)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(47, 49)
        Me.btnAdd.TabIndex = 0
        '
        'gcScriptList
        '
        Me.gcScriptList.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcScriptList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcScriptList.Location = New System.Drawing.Point(2, 71)
        Me.gcScriptList.MainView = Me.gvScriptList
        Me.gcScriptList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcScriptList.Name = "gcScriptList"
        Me.gcScriptList.Size = New System.Drawing.Size(479, 356)
        Me.gcScriptList.TabIndex = 4
        Me.gcScriptList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvScriptList, Me.GridView2})
        '
        'gvScriptList
        '
        Me.gvScriptList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccScriptID, Me.gccRootScriptID, Me.gccScriptDesc})
        Me.gvScriptList.DetailHeight = 431
        Me.gvScriptList.GridControl = Me.gcScriptList
        Me.gvScriptList.Name = "gvScriptList"
        Me.gvScriptList.OptionsBehavior.Editable = False
        Me.gvScriptList.OptionsCustomization.AllowGroup = False
        Me.gvScriptList.OptionsView.ColumnAutoWidth = False
        Me.gvScriptList.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.gvScriptList.OptionsView.ShowGroupPanel = False
        Me.gvScriptList.OptionsView.ShowIndicator = False
        '
        'gccScriptID
        '
        Me.gccScriptID.Caption = "gccScriptID"
        Me.gccScriptID.FieldName = "qScriptID"
        Me.gccScriptID.MinWidth = 23
        Me.gccScriptID.Name = "gccScriptID"
        Me.gccScriptID.Visible = True
        Me.gccScriptID.VisibleIndex = 0
        Me.gccScriptID.Width = 87
        '
        'gccRootScriptID
        '
        Me.gccRootScriptID.Caption = "gccRootScriptID"
        Me.gccRootScriptID.FieldName = "RootScript"
        Me.gccRootScriptID.MinWidth = 23
        Me.gccRootScriptID.Name = "gccRootScriptID"
        Me.gccRootScriptID.Visible = True
        Me.gccRootScriptID.VisibleIndex = 1
        Me.gccRootScriptID.Width = 87
        '
        'gccScriptDesc
        '
        Me.gccScriptDesc.Caption = "gccScriptDesc"
        Me.gccScriptDesc.FieldName = "Description"
        Me.gccScriptDesc.MinWidth = 23
        Me.gccScriptDesc.Name = "gccScriptDesc"
        Me.gccScriptDesc.Visible = True
        Me.gccScriptDesc.VisibleIndex = 2
        Me.gccScriptDesc.Width = 87
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 431
        Me.GridView2.GridControl = Me.gcScriptList
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnUp)
        Me.PanelControl2.Controls.Add(Me.btnDown)
        Me.PanelControl2.Controls.Add(Me.lblScriptList)
        Me.PanelControl2.Controls.Add(Me.lblSelScript)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1015, 43)
        Me.PanelControl2.TabIndex = 20
        '
        'btnUp
        '
        Me.btnUp.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUp.ImageOptions.Image = CType(resources.GetObject("btnUp.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUp.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnUp.Location = New System.Drawing.Point(919, 2)
        Me.btnUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(47, 39)
        Me.btnUp.TabIndex = 4
        Me.btnUp.Text = "btnUp"
        '
        'btnDown
        '
        Me.btnDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDown.ImageOptions.Image = CType(resources.GetObject("btnDown.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDown.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnDown.Location = New System.Drawing.Point(966, 2)
        Me.btnDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(47, 39)
        Me.btnDown.TabIndex = 3
        Me.btnDown.Text = "btnDown"
        '
        'lblScriptList
        '
        Me.lblScriptList.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblScriptList.Appearance.Options.UseFont = True
        Me.lblScriptList.Location = New System.Drawing.Point(6, 15)
        Me.lblScriptList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblScriptList.Name = "lblScriptList"
        Me.lblScriptList.Size = New System.Drawing.Size(79, 17)
        Me.lblScriptList.TabIndex = 2
        Me.lblScriptList.Text = "lblScriptList"
        '
        'lblSelScript
        '
        Me.lblSelScript.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelScript.Appearance.Options.UseFont = True
        Me.lblSelScript.Location = New System.Drawing.Point(538, 14)
        Me.lblSelScript.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSelScript.Name = "lblSelScript"
        Me.lblSelScript.Size = New System.Drawing.Size(75, 17)
        Me.lblSelScript.TabIndex = 1
        Me.lblSelScript.Text = "lblSelScript"
        '
        'FormRAGProcessSequenceSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 587)
        Me.Controls.Add(Me.grpSelection)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpProcessDetails)
        Me.Name = "FormRAGProcessSequenceSDF"
        Me.Text = "FormRAGProcessSequenceSDF"
        CType(Me.grpProcessDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProcessDetails.ResumeLayout(False)
        Me.grpProcessDetails.PerformLayout()
        CType(Me.cmbProcessTypeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.grpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelection.ResumeLayout(False)
        CType(Me.gcScriptListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvScriptListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcScriptList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvScriptList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpProcessDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbProcessTypeID As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblProcessTypeID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpSelection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcScriptListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvScriptListSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSequence As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSelScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSelScriptDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcScriptList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvScriptList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRootScriptID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccScriptDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblScriptList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSelScript As DevExpress.XtraEditors.LabelControl
End Class
