<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPFOFeeAdjustment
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFOFeeAdjustment))
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.LblOmnibusGroup = New DevExpress.XtraEditors.LabelControl()
        Me.CmbOmnibusGroup = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStock = New FendarenControls.FendarenLookUpEdit()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.GridTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBroker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVATF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalesTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGSTRevCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.CmbOmnibusGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.LblOmnibusGroup)
        Me.GrpHeader.Controls.Add(Me.CmbOmnibusGroup)
        Me.GrpHeader.Controls.Add(Me.CmbStock)
        Me.GrpHeader.Controls.Add(Me.PnButton)
        Me.GrpHeader.Controls.Add(Me.LblStockCode)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1260, 154)
        Me.GrpHeader.TabIndex = 0
        Me.GrpHeader.Text = "Front Office Equity Transaction"
        '
        'LblOmnibusGroup
        '
        Me.LblOmnibusGroup.Location = New System.Drawing.Point(35, 78)
        Me.LblOmnibusGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblOmnibusGroup.Name = "LblOmnibusGroup"
        Me.LblOmnibusGroup.Size = New System.Drawing.Size(100, 16)
        Me.LblOmnibusGroup.TabIndex = 15
        Me.LblOmnibusGroup.Text = "LblOmnibusGroup"
        '
        'CmbOmnibusGroup
        '
        Me.CmbOmnibusGroup.Location = New System.Drawing.Point(140, 74)
        Me.CmbOmnibusGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbOmnibusGroup.Name = "CmbOmnibusGroup"
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbOmnibusGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(resources.GetObject("CmbOmnibusGroup.Properties.Buttons"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, True)})
        Me.CmbOmnibusGroup.Properties.DropDownRows = 8
        Me.CmbOmnibusGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbOmnibusGroup.Properties.HotTrackItems = False
        Me.CmbOmnibusGroup.Properties.NullText = ""
        Me.CmbOmnibusGroup.Properties.PopupWidth = 408
        Me.CmbOmnibusGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbOmnibusGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbOmnibusGroup.Size = New System.Drawing.Size(175, 22)
        Me.CmbOmnibusGroup.TabIndex = 1
        '
        'CmbStock
        '
        Me.CmbStock.Location = New System.Drawing.Point(140, 42)
        Me.CmbStock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbStock.Name = "CmbStock"
        Me.CmbStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStock.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "List All"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, True)})
        Me.CmbStock.Properties.DropDownRows = 8
        Me.CmbStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStock.Properties.HotTrackItems = False
        Me.CmbStock.Properties.NullText = ""
        Me.CmbStock.Properties.PopupWidth = 408
        Me.CmbStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.CmbStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbStock.Size = New System.Drawing.Size(175, 22)
        Me.CmbStock.TabIndex = 0
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnSave)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(1096, 26)
        Me.PnButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(162, 126)
        Me.PnButton.TabIndex = 13
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSave.Location = New System.Drawing.Point(42, 17)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 69)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "BtnSave"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(35, 46)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(76, 16)
        Me.LblStockCode.TabIndex = 8
        Me.LblStockCode.Text = "LblStockCode"
        '
        'GridTran
        '
        Me.GridTran.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTran.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridTran.Location = New System.Drawing.Point(0, 154)
        Me.GridTran.MainView = Me.GridView
        Me.GridTran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridTran.Name = "GridTran"
        Me.GridTran.Size = New System.Drawing.Size(1260, 584)
        Me.GridTran.TabIndex = 1
        Me.GridTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColStockCode, Me.gvColTradeDate, Me.gvColTrnCode, Me.gvColQty, Me.gvColPrice, Me.gvColGrossProceed, Me.gvColBroker, Me.gvColBrokerageFee, Me.gvColClearingFee, Me.gvColStampDuty, Me.gvColOtherFee, Me.gvColGST, Me.GvColVATF, Me.GvColSalesTax, Me.GvColTransactionLevy, Me.gvColGSTRevCharge, Me.gvColNetProceed, Me.gvColSettCurrency})
        Me.GridView.DetailHeight = 431
        Me.GridView.GridControl = Me.GridTran
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 23
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 87
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 23
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 87
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "Trade Date"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.MinWidth = 23
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 4
        Me.gvColTradeDate.Width = 87
        '
        'gvColTrnCode
        '
        Me.gvColTrnCode.Caption = "Trn Code"
        Me.gvColTrnCode.FieldName = "qTrnCode"
        Me.gvColTrnCode.MinWidth = 23
        Me.gvColTrnCode.Name = "gvColTrnCode"
        Me.gvColTrnCode.OptionsColumn.AllowEdit = False
        Me.gvColTrnCode.Visible = True
        Me.gvColTrnCode.VisibleIndex = 2
        Me.gvColTrnCode.Width = 87
        '
        'gvColQty
        '
        Me.gvColQty.Caption = "Quantity"
        Me.gvColQty.DisplayFormat.FormatString = "n"
        Me.gvColQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColQty.FieldName = "AlloQty"
        Me.gvColQty.MinWidth = 23
        Me.gvColQty.Name = "gvColQty"
        Me.gvColQty.OptionsColumn.AllowEdit = False
        Me.gvColQty.Visible = True
        Me.gvColQty.VisibleIndex = 5
        Me.gvColQty.Width = 87
        '
        'gvColPrice
        '
        Me.gvColPrice.Caption = "Price"
        Me.gvColPrice.DisplayFormat.FormatString = "f4"
        Me.gvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPrice.FieldName = "AlloPrice"
        Me.gvColPrice.MinWidth = 23
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.OptionsColumn.AllowEdit = False
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 6
        Me.gvColPrice.Width = 87
        '
        'gvColGrossProceed
        '
        Me.gvColGrossProceed.Caption = "Gross Proceed"
        Me.gvColGrossProceed.DisplayFormat.FormatString = "n"
        Me.gvColGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGrossProceed.FieldName = "GrossProceed"
        Me.gvColGrossProceed.MinWidth = 23
        Me.gvColGrossProceed.Name = "gvColGrossProceed"
        Me.gvColGrossProceed.OptionsColumn.AllowEdit = False
        Me.gvColGrossProceed.Visible = True
        Me.gvColGrossProceed.VisibleIndex = 7
        Me.gvColGrossProceed.Width = 87
        '
        'gvColBroker
        '
        Me.gvColBroker.Caption = "Broker"
        Me.gvColBroker.FieldName = "qCPCode"
        Me.gvColBroker.MinWidth = 23
        Me.gvColBroker.Name = "gvColBroker"
        Me.gvColBroker.OptionsColumn.AllowEdit = False
        Me.gvColBroker.Visible = True
        Me.gvColBroker.VisibleIndex = 3
        Me.gvColBroker.Width = 87
        '
        'gvColBrokerageFee
        '
        Me.gvColBrokerageFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColBrokerageFee.AppearanceCell.Options.UseBackColor = True
        Me.gvColBrokerageFee.Caption = "Brokerage Fee"
        Me.gvColBrokerageFee.DisplayFormat.FormatString = "n"
        Me.gvColBrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBrokerageFee.FieldName = "BrokerageFee"
        Me.gvColBrokerageFee.MinWidth = 23
        Me.gvColBrokerageFee.Name = "gvColBrokerageFee"
        Me.gvColBrokerageFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BrokerageFee", "{0:n}")})
        Me.gvColBrokerageFee.Visible = True
        Me.gvColBrokerageFee.VisibleIndex = 8
        Me.gvColBrokerageFee.Width = 87
        '
        'gvColClearingFee
        '
        Me.gvColClearingFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColClearingFee.AppearanceCell.Options.UseBackColor = True
        Me.gvColClearingFee.Caption = "Clearing Fee"
        Me.gvColClearingFee.DisplayFormat.FormatString = "n"
        Me.gvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColClearingFee.FieldName = "ClearingFee"
        Me.gvColClearingFee.MinWidth = 23
        Me.gvColClearingFee.Name = "gvColClearingFee"
        Me.gvColClearingFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClearingFee", "{0:n}")})
        Me.gvColClearingFee.Visible = True
        Me.gvColClearingFee.VisibleIndex = 9
        Me.gvColClearingFee.Width = 87
        '
        'gvColStampDuty
        '
        Me.gvColStampDuty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColStampDuty.AppearanceCell.Options.UseBackColor = True
        Me.gvColStampDuty.Caption = "Stamp Duty"
        Me.gvColStampDuty.DisplayFormat.FormatString = "n"
        Me.gvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColStampDuty.FieldName = "StampDuty"
        Me.gvColStampDuty.MinWidth = 23
        Me.gvColStampDuty.Name = "gvColStampDuty"
        Me.gvColStampDuty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "StampDuty", "{0:n}")})
        Me.gvColStampDuty.Visible = True
        Me.gvColStampDuty.VisibleIndex = 10
        Me.gvColStampDuty.Width = 87
        '
        'gvColOtherFee
        '
        Me.gvColOtherFee.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColOtherFee.AppearanceCell.Options.UseBackColor = True
        Me.gvColOtherFee.Caption = "Other Fee"
        Me.gvColOtherFee.DisplayFormat.FormatString = "n"
        Me.gvColOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOtherFee.FieldName = "OtherFee"
        Me.gvColOtherFee.MinWidth = 23
        Me.gvColOtherFee.Name = "gvColOtherFee"
        Me.gvColOtherFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OtherFee", "{0:n}")})
        Me.gvColOtherFee.Visible = True
        Me.gvColOtherFee.VisibleIndex = 12
        Me.gvColOtherFee.Width = 87
        '
        'gvColGST
        '
        Me.gvColGST.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColGST.AppearanceCell.Options.UseBackColor = True
        Me.gvColGST.Caption = "SST Amount"
        Me.gvColGST.DisplayFormat.FormatString = "n"
        Me.gvColGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGST.FieldName = "VAT"
        Me.gvColGST.MinWidth = 23
        Me.gvColGST.Name = "gvColGST"
        Me.gvColGST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VAT", "{0:n}")})
        Me.gvColGST.Visible = True
        Me.gvColGST.VisibleIndex = 11
        Me.gvColGST.Width = 87
        '
        'GvColVATF
        '
        Me.GvColVATF.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColVATF.AppearanceCell.Options.UseBackColor = True
        Me.GvColVATF.Caption = "GvColVATF"
        Me.GvColVATF.DisplayFormat.FormatString = "n"
        Me.GvColVATF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColVATF.FieldName = "VATF"
        Me.GvColVATF.MinWidth = 23
        Me.GvColVATF.Name = "GvColVATF"
        Me.GvColVATF.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VATF", "{0:n}")})
        Me.GvColVATF.Visible = True
        Me.GvColVATF.VisibleIndex = 13
        Me.GvColVATF.Width = 87
        '
        'GvColSalesTax
        '
        Me.GvColSalesTax.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColSalesTax.AppearanceCell.Options.UseBackColor = True
        Me.GvColSalesTax.Caption = "GvColSalesTax"
        Me.GvColSalesTax.DisplayFormat.FormatString = "n"
        Me.GvColSalesTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSalesTax.FieldName = "SalesTax"
        Me.GvColSalesTax.MinWidth = 23
        Me.GvColSalesTax.Name = "GvColSalesTax"
        Me.GvColSalesTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SalesTax", "{0:n}")})
        Me.GvColSalesTax.Visible = True
        Me.GvColSalesTax.VisibleIndex = 14
        Me.GvColSalesTax.Width = 87
        '
        'GvColTransactionLevy
        '
        Me.GvColTransactionLevy.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvColTransactionLevy.AppearanceCell.Options.UseBackColor = True
        Me.GvColTransactionLevy.Caption = "GvColTransactionLevy"
        Me.GvColTransactionLevy.DisplayFormat.FormatString = "n"
        Me.GvColTransactionLevy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTransactionLevy.FieldName = "TransactionLevy"
        Me.GvColTransactionLevy.MinWidth = 23
        Me.GvColTransactionLevy.Name = "GvColTransactionLevy"
        Me.GvColTransactionLevy.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TransactionLevy", "{0:n}")})
        Me.GvColTransactionLevy.Visible = True
        Me.GvColTransactionLevy.VisibleIndex = 15
        Me.GvColTransactionLevy.Width = 87
        '
        'gvColGSTRevCharge
        '
        Me.gvColGSTRevCharge.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColGSTRevCharge.AppearanceCell.Options.UseBackColor = True
        Me.gvColGSTRevCharge.Caption = "GST Reverse Charge"
        Me.gvColGSTRevCharge.DisplayFormat.FormatString = "n"
        Me.gvColGSTRevCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGSTRevCharge.FieldName = "GSTRevCharge"
        Me.gvColGSTRevCharge.MinWidth = 23
        Me.gvColGSTRevCharge.Name = "gvColGSTRevCharge"
        Me.gvColGSTRevCharge.Width = 87
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGreen
        Me.gvColNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "n"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.ImageOptions.Alignment = System.Drawing.StringAlignment.Far
        Me.gvColNetProceed.ImageOptions.Image = CType(resources.GetObject("gvColNetProceed.ImageOptions.Image"), System.Drawing.Image)
        Me.gvColNetProceed.MinWidth = 23
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.OptionsColumn.AllowEdit = False
        Me.gvColNetProceed.Visible = True
        Me.gvColNetProceed.VisibleIndex = 16
        Me.gvColNetProceed.Width = 87
        '
        'gvColSettCurrency
        '
        Me.gvColSettCurrency.Caption = "SettCurrency"
        Me.gvColSettCurrency.FieldName = "SettCurrency"
        Me.gvColSettCurrency.MinWidth = 25
        Me.gvColSettCurrency.Name = "gvColSettCurrency"
        Me.gvColSettCurrency.Width = 94
        '
        'UcRPFOFeeAdjustment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridTran)
        Me.Controls.Add(Me.GrpHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRPFOFeeAdjustment"
        Me.Size = New System.Drawing.Size(1260, 738)
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.CmbOmnibusGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbStock As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBroker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBrokerageFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGSTRevCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTransactionLevy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblOmnibusGroup As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbOmnibusGroup As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gvColSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
End Class
