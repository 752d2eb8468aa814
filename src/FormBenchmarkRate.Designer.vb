<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBenchmarkRate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBenchmarkRate))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpRate = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBenchmarkCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcRate = New DevExpress.XtraGrid.GridControl()
        Me.gcRateView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qBenchmarkCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Rate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.dvpRateSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRate.SuspendLayout()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBenchmarkCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcRateView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpRateSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpRate
        '
        Me.grpRate.Controls.Add(Me.BtnSearch)
        Me.grpRate.Controls.Add(Me.LabelControl3)
        Me.grpRate.Controls.Add(Me.LabelControl1)
        Me.grpRate.Controls.Add(Me.dtpEndDate)
        Me.grpRate.Controls.Add(Me.dtpStartDate)
        Me.grpRate.Controls.Add(Me.LabelControl2)
        Me.grpRate.Controls.Add(Me.CmbBenchmarkCode)
        Me.grpRate.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpRate.Location = New System.Drawing.Point(0, 50)
        Me.grpRate.Name = "grpRate"
        Me.grpRate.Size = New System.Drawing.Size(583, 125)
        Me.grpRate.TabIndex = 55
        Me.grpRate.Text = "lBenchmark Code and Rate Details"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(478, 49)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSearch.SuperTip = SuperToolTip1
        Me.BtnSearch.TabIndex = 33
        Me.BtnSearch.Text = "S&earch"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(31, 88)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl3.TabIndex = 37
        Me.LabelControl3.Text = "End Date:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(31, 62)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 36
        Me.LabelControl1.Text = "Start Date:"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(131, 85)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem2.Text = "End Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select a End Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpEndDate.SuperTip = SuperToolTip2
        Me.dtpEndDate.TabIndex = 35
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpRateSearch.SetValidationRule(Me.dtpEndDate, ConditionValidationRule1)
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(131, 59)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem3.Text = "Start Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select a Start Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpStartDate.SuperTip = SuperToolTip3
        Me.dtpStartDate.TabIndex = 32
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpRateSearch.SetValidationRule(Me.dtpStartDate, ConditionValidationRule2)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(31, 36)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl2.TabIndex = 34
        Me.LabelControl2.Text = "Benchmark Code:"
        '
        'CmbBenchmarkCode
        '
        Me.CmbBenchmarkCode.Location = New System.Drawing.Point(131, 33)
        Me.CmbBenchmarkCode.Name = "CmbBenchmarkCode"
        Me.CmbBenchmarkCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBenchmarkCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBenchmarkCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbBenchmarkCode.Properties.DropDownRows = 8
        Me.CmbBenchmarkCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBenchmarkCode.Properties.HotTrackItems = False
        Me.CmbBenchmarkCode.Properties.NullText = ""
        Me.CmbBenchmarkCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBenchmarkCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBenchmarkCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBenchmarkCode.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for S" & _
            "tock List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbBenchmarkCode.SuperTip = SuperToolTip4
        Me.CmbBenchmarkCode.TabIndex = 31
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpRateSearch.SetValidationRule(Me.CmbBenchmarkCode, ConditionValidationRule3)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 393)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(583, 50)
        Me.PanelControl1.TabIndex = 57
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(478, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "Save"
        '
        'gcRate
        '
        Me.gcRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRate.Location = New System.Drawing.Point(0, 175)
        Me.gcRate.MainView = Me.gcRateView
        Me.gcRate.Name = "gcRate"
        Me.gcRate.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemCheckEdit1})
        Me.gcRate.Size = New System.Drawing.Size(583, 218)
        Me.gcRate.TabIndex = 58
        Me.gcRate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcRateView})
        '
        'gcRateView
        '
        Me.gcRateView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qDate, Me.qBenchmarkCode, Me.Rate, Me.gvColDelete})
        Me.gcRateView.GridControl = Me.gcRate
        Me.gcRateView.Name = "gcRateView"
        Me.gcRateView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcRateView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcRateView.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcRateView.OptionsCustomization.AllowSort = False
        Me.gcRateView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.gcRateView.OptionsView.ShowGroupPanel = False
        Me.gcRateView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'qDate
        '
        Me.qDate.Caption = "Date"
        Me.qDate.FieldName = "qDate"
        Me.qDate.Name = "qDate"
        Me.qDate.Visible = True
        Me.qDate.VisibleIndex = 0
        Me.qDate.Width = 161
        '
        'qBenchmarkCode
        '
        Me.qBenchmarkCode.Caption = "Benchmark Code"
        Me.qBenchmarkCode.FieldName = "qBenchmarkCode"
        Me.qBenchmarkCode.Name = "qBenchmarkCode"
        Me.qBenchmarkCode.OptionsColumn.AllowEdit = False
        Me.qBenchmarkCode.Visible = True
        Me.qBenchmarkCode.VisibleIndex = 1
        Me.qBenchmarkCode.Width = 170
        '
        'Rate
        '
        Me.Rate.Caption = "Rate"
        Me.Rate.FieldName = "Rate"
        Me.Rate.Name = "Rate"
        Me.Rate.Visible = True
        Me.Rate.VisibleIndex = 2
        Me.Rate.Width = 171
        '
        'gvColDelete
        '
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 3
        Me.gvColDelete.Width = 42
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipTitleItem5.Text = "Delete"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click To Delete Selected Record."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip5)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(583, 50)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.Derivative_Benchmark
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormBenchmarkRate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 443)
        Me.Controls.Add(Me.gcRate)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpRate)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormBenchmarkRate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Benchmark Rate"
        CType(Me.grpRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRate.ResumeLayout(False)
        Me.grpRate.PerformLayout()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBenchmarkCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcRateView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpRateSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpRate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcRate As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcRateView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qBenchmarkCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Rate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbBenchmarkCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpRateSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit

End Class
