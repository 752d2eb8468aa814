<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGCommissionEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGCommissionEntry))
        Me.AgentMiscCommTrnGridControl = New DevExpress.XtraGrid.GridControl()
        Me.AgentMiscCommTrnGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GrpSelection = New DevExpress.XtraEditors.GroupControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblSource = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.CmbSource = New FendarenControls.FendarenLookUpEdit()
        Me.SearchBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.AddRecordBtn = New System.Windows.Forms.ToolStripButton()
        Me.BtnUpload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.AgentMiscCommTrnGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgentMiscCommTrnGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSelection.SuspendLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'AgentMiscCommTrnGridControl
        '
        Me.AgentMiscCommTrnGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AgentMiscCommTrnGridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.AgentMiscCommTrnGridControl.Location = New System.Drawing.Point(0, 170)
        Me.AgentMiscCommTrnGridControl.MainView = Me.AgentMiscCommTrnGridView
        Me.AgentMiscCommTrnGridControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.AgentMiscCommTrnGridControl.Name = "AgentMiscCommTrnGridControl"
        Me.AgentMiscCommTrnGridControl.Size = New System.Drawing.Size(1023, 469)
        Me.AgentMiscCommTrnGridControl.TabIndex = 11
        Me.AgentMiscCommTrnGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AgentMiscCommTrnGridView})
        '
        'AgentMiscCommTrnGridView
        '
        Me.AgentMiscCommTrnGridView.DetailHeight = 284
        Me.AgentMiscCommTrnGridView.GridControl = Me.AgentMiscCommTrnGridControl
        Me.AgentMiscCommTrnGridView.Name = "AgentMiscCommTrnGridView"
        Me.AgentMiscCommTrnGridView.OptionsEditForm.PopupEditFormWidth = 686
        Me.AgentMiscCommTrnGridView.OptionsView.ShowGroupPanel = False
        '
        'GrpSelection
        '
        Me.GrpSelection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSelection.Controls.Add(Me.PnFooter)
        Me.GrpSelection.Controls.Add(Me.LblEndDate)
        Me.GrpSelection.Controls.Add(Me.LblStartDate)
        Me.GrpSelection.Controls.Add(Me.LblSource)
        Me.GrpSelection.Controls.Add(Me.EndDateEdit)
        Me.GrpSelection.Controls.Add(Me.StartDateEdit)
        Me.GrpSelection.Controls.Add(Me.CmbSource)
        Me.GrpSelection.Controls.Add(Me.SearchBtn)
        Me.GrpSelection.Location = New System.Drawing.Point(0, 0)
        Me.GrpSelection.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSelection.Name = "GrpSelection"
        Me.GrpSelection.Size = New System.Drawing.Size(1023, 135)
        Me.GrpSelection.TabIndex = 12
        Me.GrpSelection.Text = "Commission Selection"
        '
        'PnFooter
        '
        Me.PnFooter.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnFooter.Controls.Add(Me.BtnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnFooter.Location = New System.Drawing.Point(756, 23)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(265, 110)
        Me.PnFooter.TabIndex = 70
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(151, 27)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 19
        Me.BtnSave.Text = "Save"
        '
        'LblEndDate
        '
        Me.LblEndDate.Location = New System.Drawing.Point(32, 93)
        Me.LblEndDate.Name = "LblEndDate"
        Me.LblEndDate.Size = New System.Drawing.Size(48, 13)
        Me.LblEndDate.TabIndex = 69
        Me.LblEndDate.Text = "End Date:"
        '
        'LblStartDate
        '
        Me.LblStartDate.Location = New System.Drawing.Point(32, 69)
        Me.LblStartDate.Name = "LblStartDate"
        Me.LblStartDate.Size = New System.Drawing.Size(54, 13)
        Me.LblStartDate.TabIndex = 68
        Me.LblStartDate.Text = "Start Date:"
        '
        'LblSource
        '
        Me.LblSource.Location = New System.Drawing.Point(32, 45)
        Me.LblSource.Name = "LblSource"
        Me.LblSource.Size = New System.Drawing.Size(37, 13)
        Me.LblSource.TabIndex = 67
        Me.LblSource.Text = "Source:"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(117, 90)
        Me.EndDateEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(150, 20)
        Me.EndDateEdit.TabIndex = 2
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(117, 66)
        Me.StartDateEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Size = New System.Drawing.Size(150, 20)
        Me.StartDateEdit.TabIndex = 1
        '
        'CmbSource
        '
        Me.CmbSource.Location = New System.Drawing.Point(117, 42)
        Me.CmbSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSource.Name = "CmbSource"
        Me.CmbSource.Properties.AcceptEditorTextAsNewValue = DevExpress.Utils.DefaultBoolean.[False]
        Me.CmbSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSource.Properties.HotTrackItems = False
        Me.CmbSource.Properties.NullText = ""
        Me.CmbSource.Properties.PopupWidth = 257
        Me.CmbSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSource.Size = New System.Drawing.Size(150, 20)
        Me.CmbSource.TabIndex = 0
        '
        'SearchBtn
        '
        Me.SearchBtn.ImageOptions.Image = CType(resources.GetObject("SearchBtn.ImageOptions.Image"), System.Drawing.Image)
        Me.SearchBtn.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SearchBtn.Location = New System.Drawing.Point(282, 54)
        Me.SearchBtn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SearchBtn.Name = "SearchBtn"
        Me.SearchBtn.Size = New System.Drawing.Size(100, 56)
        Me.SearchBtn.TabIndex = 3
        Me.SearchBtn.Text = "Search"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.BtnRefresh, Me.AddRecordBtn, Me.BtnUpload, Me.ToolStripSeparator1, Me.ToolStripSeparator4, Me.BtnExcel, Me.ToolStripSeparator3})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 140)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(154, 27)
        Me.ToolStrip.TabIndex = 17
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(24, 24)
        Me.BtnRefresh.ToolTipText = "Click To Refresh Data"
        '
        'AddRecordBtn
        '
        Me.AddRecordBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddRecordBtn.Image = My.Resources.Resources.Add
        Me.AddRecordBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddRecordBtn.Name = "AddRecordBtn"
        Me.AddRecordBtn.Size = New System.Drawing.Size(24, 24)
        Me.AddRecordBtn.Text = "New Record"
        '
        'BtnUpload
        '
        Me.BtnUpload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnUpload.Image = My.Resources.Resources.Fendaren_Upload2
        Me.BtnUpload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(24, 24)
        Me.BtnUpload.Text = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = CType(resources.GetObject("BtnExcel.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(24, 24)
        Me.BtnExcel.ToolTipText = "Export Data To Excel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'UcRAGCommissionEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.GrpSelection)
        Me.Controls.Add(Me.AgentMiscCommTrnGridControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UcRAGCommissionEntry"
        Me.Size = New System.Drawing.Size(1023, 639)
        CType(Me.AgentMiscCommTrnGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgentMiscCommTrnGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSelection.ResumeLayout(False)
        Me.GrpSelection.PerformLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AgentMiscCommTrnGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents AgentMiscCommTrnGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrpSelection As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbSource As FendarenControls.FendarenLookUpEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents AddRecordBtn As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents LblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUpload As ToolStripButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
End Class
