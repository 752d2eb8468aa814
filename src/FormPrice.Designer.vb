<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrice))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.BtnOverride = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.gcPrice = New DevExpress.XtraGrid.GridControl()
        Me.gcPriceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColPriceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gvColYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.dvpPriceSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilter.SuspendLayout()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnOverride.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPriceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPriceSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnNew)
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 523)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(635, 62)
        Me.pFooter.TabIndex = 0
        '
        'BtnNew
        '
        Me.BtnNew.ImageOptions.Image = CType(resources.GetObject("BtnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(388, 9)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(117, 44)
        ToolTipTitleItem1.Text = "New"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Add New Price Data."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnNew.SuperTip = SuperToolTip1
        Me.BtnNew.TabIndex = 6
        Me.BtnNew.Text = "BtnNew"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(512, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Save Current Price List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnSave.SuperTip = SuperToolTip2
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.txtValCode)
        Me.GrpFilter.Controls.Add(Me.BtnOverride)
        Me.GrpFilter.Controls.Add(Me.dtpMaturityDate)
        Me.GrpFilter.Controls.Add(Me.LabelControl4)
        Me.GrpFilter.Controls.Add(Me.BtnSearch)
        Me.GrpFilter.Controls.Add(Me.LabelControl3)
        Me.GrpFilter.Controls.Add(Me.dtpEndDate)
        Me.GrpFilter.Controls.Add(Me.dtpStartDate)
        Me.GrpFilter.Controls.Add(Me.LabelControl1)
        Me.GrpFilter.Controls.Add(Me.LabelControl2)
        Me.GrpFilter.Controls.Add(Me.CmbStockCode)
        Me.GrpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilter.Location = New System.Drawing.Point(0, 62)
        Me.GrpFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(635, 194)
        Me.GrpFilter.TabIndex = 49
        Me.GrpFilter.Text = "GrpFilter"
        '
        'txtValCode
        '
        Me.txtValCode.EditValue = ""
        Me.txtValCode.Location = New System.Drawing.Point(443, 46)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Size = New System.Drawing.Size(142, 22)
        Me.txtValCode.TabIndex = 34
        '
        'BtnOverride
        '
        Me.BtnOverride.Location = New System.Drawing.Point(359, 46)
        Me.BtnOverride.Name = "BtnOverride"
        Me.BtnOverride.Properties.Caption = "Override"
        Me.BtnOverride.Size = New System.Drawing.Size(94, 21)
        Me.BtnOverride.TabIndex = 32
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(148, 78)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem3.Text = "Start Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select a Start Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpMaturityDate.SuperTip = SuperToolTip3
        Me.dtpMaturityDate.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpPriceSearch.SetValidationRule(Me.dtpMaturityDate, ConditionValidationRule1)
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(29, 81)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "lMaturity Date:"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSearch.Location = New System.Drawing.Point(491, 97)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem4.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BtnSearch.SuperTip = SuperToolTip4
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "BtnSearch"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(29, 145)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(59, 16)
        Me.LabelControl3.TabIndex = 29
        Me.LabelControl3.Text = "lEnd Date:"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(148, 142)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpEndDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem5.Text = "End Date"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Select a End Date."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.dtpEndDate.SuperTip = SuperToolTip5
        Me.dtpEndDate.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpPriceSearch.SetValidationRule(Me.dtpEndDate, ConditionValidationRule2)
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(148, 110)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.dtpStartDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem6.Text = "Start Date"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Select a Start Date."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.dtpStartDate.SuperTip = SuperToolTip6
        Me.dtpStartDate.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpPriceSearch.SetValidationRule(Me.dtpStartDate, ConditionValidationRule3)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(29, 113)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl1.TabIndex = 26
        Me.LabelControl1.Text = "lStart Date:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(29, 49)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "lStock Code:"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(148, 46)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem7.Text = "Stock Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click t" &
    "he ... for Stock List."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CmbStockCode.SuperTip = SuperToolTip7
        Me.CmbStockCode.TabIndex = 0
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpPriceSearch.SetValidationRule(Me.CmbStockCode, ConditionValidationRule4)
        '
        'gcPrice
        '
        Me.gcPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPrice.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPrice.Location = New System.Drawing.Point(0, 256)
        Me.gcPrice.MainView = Me.gcPriceView
        Me.gcPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPrice.Name = "gcPrice"
        Me.gcPrice.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemButtonEdit1})
        Me.gcPrice.Size = New System.Drawing.Size(635, 267)
        Me.gcPrice.TabIndex = 50
        Me.gcPrice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcPriceView})
        '
        'gcPriceView
        '
        Me.gcPriceView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColPriceDate, Me.gvColStockCode, Me.gvColSource, Me.gvColPrice, Me.gvColYTM, Me.gvColDelete})
        Me.gcPriceView.DetailHeight = 431
        Me.gcPriceView.GridControl = Me.gcPrice
        Me.gcPriceView.Name = "gcPriceView"
        Me.gcPriceView.OptionsView.ShowGroupPanel = False
        Me.gcPriceView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColPriceDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColPriceDate
        '
        Me.gvColPriceDate.Caption = "fPrice Date"
        Me.gvColPriceDate.FieldName = "PriceDate"
        Me.gvColPriceDate.MinWidth = 23
        Me.gvColPriceDate.Name = "gvColPriceDate"
        Me.gvColPriceDate.OptionsColumn.AllowEdit = False
        Me.gvColPriceDate.Visible = True
        Me.gvColPriceDate.VisibleIndex = 0
        Me.gvColPriceDate.Width = 90
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "fStock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 23
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 156
        '
        'gvColSource
        '
        Me.gvColSource.Caption = "fSource"
        Me.gvColSource.FieldName = "Source"
        Me.gvColSource.MinWidth = 23
        Me.gvColSource.Name = "gvColSource"
        Me.gvColSource.OptionsColumn.AllowEdit = False
        Me.gvColSource.Visible = True
        Me.gvColSource.VisibleIndex = 2
        Me.gvColSource.Width = 73
        '
        'gvColPrice
        '
        Me.gvColPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColPrice.AppearanceCell.Options.UseBackColor = True
        Me.gvColPrice.Caption = "fPrice"
        Me.gvColPrice.ColumnEdit = Me.RepositoryItemCalcEdit1
        Me.gvColPrice.FieldName = "Price"
        Me.gvColPrice.MinWidth = 23
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 4
        Me.gvColPrice.Width = 252
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'gvColYTM
        '
        Me.gvColYTM.Caption = "fYTM"
        Me.gvColYTM.FieldName = "YTM"
        Me.gvColYTM.MinWidth = 23
        Me.gvColYTM.Name = "gvColYTM"
        Me.gvColYTM.Visible = True
        Me.gvColYTM.VisibleIndex = 3
        Me.gvColYTM.Width = 87
        '
        'gvColDelete
        '
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColDelete.MinWidth = 23
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 5
        Me.gvColDelete.Width = 38
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipTitleItem8.Text = "Delete"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click To Delete Selected Record."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'dvpPriceSearch
        '
        Me.dvpPriceSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(635, 62)
        Me.PnHeader.TabIndex = 63
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = Global.ObreRo.My.Resources.Resources.PriceCheck
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'FormPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 585)
        Me.Controls.Add(Me.gcPrice)
        Me.Controls.Add(Me.GrpFilter)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FormPrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormPrice"
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnOverride.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPriceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPriceSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GrpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcPrice As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcPriceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColPriceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpPriceSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BtnOverride As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtValCode As DevExpress.XtraEditors.TextEdit
End Class
