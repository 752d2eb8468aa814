<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBNDInflationIndex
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBNDInflationIndex))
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
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbIndexType = New FendarenControls.FendarenLookUpEdit()
        Me.gcIndex = New DevExpress.XtraGrid.GridControl()
        Me.gcIndexView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HistoryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qIndexCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IndexValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpIndexSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbIndexType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIndexView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpIndexSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.BtnSearch)
        Me.grpFilter.Controls.Add(Me.LabelControl3)
        Me.grpFilter.Controls.Add(Me.LabelControl1)
        Me.grpFilter.Controls.Add(Me.dtpEndDate)
        Me.grpFilter.Controls.Add(Me.dtpStartDate)
        Me.grpFilter.Controls.Add(Me.LabelControl2)
        Me.grpFilter.Controls.Add(Me.CmbIndexType)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 50)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(583, 116)
        Me.grpFilter.TabIndex = 53
        Me.grpFilter.Text = "fIndex Code and Index Value Details"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnSearch.Location = New System.Drawing.Point(478, 51)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSearch.SuperTip = SuperToolTip1
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "S&earch"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(25, 90)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "End Date:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(25, 64)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Start Date:"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(125, 87)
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
        Me.dtpEndDate.TabIndex = 28
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpIndexSearch.SetValidationRule(Me.dtpEndDate, ConditionValidationRule1)
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(125, 61)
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
        Me.dtpStartDate.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpIndexSearch.SetValidationRule(Me.dtpStartDate, ConditionValidationRule2)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(25, 38)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Index Type:"
        '
        'CmbIndexType
        '
        Me.CmbIndexType.Location = New System.Drawing.Point(125, 35)
        Me.CmbIndexType.Name = "CmbIndexType"
        Me.CmbIndexType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbIndexType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbIndexType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbIndexType.Properties.DropDownRows = 8
        Me.CmbIndexType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbIndexType.Properties.HotTrackItems = False
        Me.CmbIndexType.Properties.NullText = ""
        Me.CmbIndexType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbIndexType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbIndexType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbIndexType.Size = New System.Drawing.Size(175, 20)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... for Stock List."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbIndexType.SuperTip = SuperToolTip4
        Me.CmbIndexType.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpIndexSearch.SetValidationRule(Me.CmbIndexType, ConditionValidationRule3)
        '
        'gcIndex
        '
        Me.gcIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIndex.Location = New System.Drawing.Point(2, 2)
        Me.gcIndex.MainView = Me.gcIndexView
        Me.gcIndex.Name = "gcIndex"
        Me.gcIndex.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemCheckEdit1})
        Me.gcIndex.Size = New System.Drawing.Size(579, 223)
        Me.gcIndex.TabIndex = 54
        Me.gcIndex.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcIndexView})
        '
        'gcIndexView
        '
        Me.gcIndexView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.HistoryDate, Me.qIndexCode, Me.IndexValue, Me.gvColDelete})
        Me.gcIndexView.GridControl = Me.gcIndex
        Me.gcIndexView.Name = "gcIndexView"
        Me.gcIndexView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcIndexView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcIndexView.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcIndexView.OptionsCustomization.AllowSort = False
        Me.gcIndexView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.gcIndexView.OptionsView.ShowGroupPanel = False
        Me.gcIndexView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'HistoryDate
        '
        Me.HistoryDate.Caption = "History Date"
        Me.HistoryDate.FieldName = "HistoryDate"
        Me.HistoryDate.Name = "HistoryDate"
        Me.HistoryDate.Visible = True
        Me.HistoryDate.VisibleIndex = 0
        Me.HistoryDate.Width = 161
        '
        'qIndexCode
        '
        Me.qIndexCode.Caption = "Index Code"
        Me.qIndexCode.FieldName = "qIndexCode"
        Me.qIndexCode.Name = "qIndexCode"
        Me.qIndexCode.OptionsColumn.AllowEdit = False
        Me.qIndexCode.Visible = True
        Me.qIndexCode.VisibleIndex = 1
        Me.qIndexCode.Width = 170
        '
        'IndexValue
        '
        Me.IndexValue.Caption = "Index Value"
        Me.IndexValue.FieldName = "IndexValue"
        Me.IndexValue.Name = "IndexValue"
        Me.IndexValue.Visible = True
        Me.IndexValue.VisibleIndex = 2
        Me.IndexValue.Width = 171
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
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 393)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(583, 50)
        Me.PanelControl1.TabIndex = 56
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(478, 5)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 40)
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "&Save"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcIndex)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 166)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(583, 227)
        Me.PanelControl2.TabIndex = 57
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(583, 50)
        Me.PnHeader.TabIndex = 63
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
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.BondInflation
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormBNDInflationIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 443)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormBNDInflationIndex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inflation Index"
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbIndexType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIndexView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpIndexSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbIndexType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcIndex As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcIndexView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HistoryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qIndexCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IndexValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dvpIndexSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
