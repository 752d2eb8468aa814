<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPriceDownload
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
        components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPriceDownload))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.GrpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.btnDownloadPrice = New DevExpress.XtraEditors.SimpleButton()
        Me.cblStockExchange = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.dvpPriceSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcPrice = New DevExpress.XtraGrid.GridControl()
        Me.gcPriceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColPriceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gvColYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryBtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.btnInfo = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilter.SuspendLayout()
        CType(Me.cblStockExchange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPriceSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPriceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryBtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.btnInfo)
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(831, 65)
        Me.PnHeader.TabIndex = 64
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
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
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
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.btnDownloadPrice)
        Me.GrpFilter.Controls.Add(Me.cblStockExchange)
        Me.GrpFilter.Controls.Add(Me.LabelControl5)
        Me.GrpFilter.Controls.Add(Me.BtnSearch)
        Me.GrpFilter.Controls.Add(Me.dtpStartDate)
        Me.GrpFilter.Controls.Add(Me.LabelControl1)
        Me.GrpFilter.Controls.Add(Me.LabelControl2)
        Me.GrpFilter.Controls.Add(Me.CmbStockCode)
        Me.GrpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilter.Location = New System.Drawing.Point(0, 65)
        Me.GrpFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(831, 204)
        Me.GrpFilter.TabIndex = 65
        Me.GrpFilter.Text = "GrpFilter"
        '
        'btnDownloadPrice
        '
        Me.btnDownloadPrice.ImageOptions.Image = CType(resources.GetObject("btnDownloadPrice.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDownloadPrice.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.AboveText
        Me.btnDownloadPrice.Location = New System.Drawing.Point(279, 97)
        Me.btnDownloadPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDownloadPrice.Name = "btnDownloadPrice"
        Me.btnDownloadPrice.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem1.Text = "Download Price" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to download equity price based on date and exchange"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnDownloadPrice.SuperTip = SuperToolTip1
        Me.btnDownloadPrice.TabIndex = 37
        Me.btnDownloadPrice.Text = "Download Price"
        '
        'cblStockExchange
        '
        Me.cblStockExchange.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("MY", "MY"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("US", "US"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("HK", "HK"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("SG", "SG")})
        Me.cblStockExchange.Location = New System.Drawing.Point(12, 67)
        Me.cblStockExchange.Name = "cblStockExchange"
        Me.cblStockExchange.Size = New System.Drawing.Size(96, 99)
        Me.cblStockExchange.TabIndex = 36
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 43)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(168, 16)
        Me.LabelControl5.TabIndex = 35
        Me.LabelControl5.Text = "Stock Exchange To Download"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.AboveText
        Me.BtnSearch.Location = New System.Drawing.Point(700, 104)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem2.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnSearch.SuperTip = SuperToolTip2
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "Search/Refresh"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(250, 64)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem3.Text = "Start Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select a Start Date."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpStartDate.SuperTip = SuperToolTip3
        Me.dtpStartDate.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(131, 67)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl1.TabIndex = 26
        Me.LabelControl1.Text = "Price Date:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(494, 62)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(69, 16)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Stock Code:"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(613, 59)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. " &
    "Click the ... for Stock List."
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Leave empty to display all stock code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.CmbStockCode.SuperTip = SuperToolTip4
        Me.CmbStockCode.TabIndex = 0
        '
        'dvpPriceSearch
        '
        Me.dvpPriceSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.gcPrice
        Me.GridView1.Name = "GridView1"
        '
        'gcPrice
        '
        Me.gcPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPrice.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPrice.Location = New System.Drawing.Point(0, 0)
        Me.gcPrice.MainView = Me.gcPriceView
        Me.gcPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcPrice.Name = "gcPrice"
        Me.gcPrice.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryBtnDelete})
        Me.gcPrice.Size = New System.Drawing.Size(831, 295)
        Me.gcPrice.TabIndex = 66
        Me.gcPrice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcPriceView, Me.GridView2, Me.GridView1})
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
        Me.gvColPrice.VisibleIndex = 3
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
        Me.gvColYTM.Width = 87
        '
        'gvColDelete
        '
        Me.gvColDelete.Caption = "Delete"
        Me.gvColDelete.ColumnEdit = Me.RepositoryBtnDelete
        Me.gvColDelete.MinWidth = 23
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 4
        Me.gvColDelete.Width = 38
        '
        'RepositoryBtnDelete
        '
        Me.RepositoryBtnDelete.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions1.ImageUri.Uri = "Delete"
        ToolTipItem5.Text = "Click to Delete the price for the stock"
        ToolTipTitleItem6.Text = "Click Save later to confirm action. "
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        Me.RepositoryBtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Click To Delete the data", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryBtnDelete.Name = "RepositoryBtnDelete"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gcPrice
        Me.GridView2.Name = "GridView2"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions2.EnableTransparency = False
        ToolTipTitleItem7.Text = "Delete"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click To Delete Selected Record."
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(667, 16)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 59)
        ToolTipTitleItem8.Text = "Save"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click To Save Current Price List."
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.BtnSave.SuperTip = SuperToolTip7
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "BtnSave"
        '
        'BtnNew
        '
        Me.BtnNew.ImageOptions.Image = CType(resources.GetObject("BtnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnNew.Location = New System.Drawing.Point(474, 16)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(156, 59)
        ToolTipTitleItem9.Text = "New"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click To Add New Price Data."
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.BtnNew.SuperTip = SuperToolTip8
        Me.BtnNew.TabIndex = 6
        Me.BtnNew.Text = "BtnNew"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 269)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.gcPrice)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.BtnNew)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.BtnSave)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(831, 394)
        Me.SplitContainerControl1.SplitterPosition = 295
        Me.SplitContainerControl1.TabIndex = 67
        '
        'btnInfo
        '
        Me.btnInfo.ImageOptions.SvgImage = CType(resources.GetObject("btnInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnInfo.Location = New System.Drawing.Point(773, 13)
        Me.btnInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(44, 44)
        Me.btnInfo.TabIndex = 39
        '
        'FormPriceDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 663)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.GrpFilter)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "FormPriceDownload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormPriceDownload"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        CType(Me.cblStockExchange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPriceSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPriceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryBtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GrpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcPrice As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcPriceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColPriceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpPriceSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDownloadPrice As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cblStockExchange As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents RepositoryBtnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnInfo As DevExpress.XtraEditors.SimpleButton
End Class
