<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPTradingLoss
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.qBndTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpTradingLoss = New DevExpress.XtraEditors.GroupControl()
        Me.PanelTradingLoss = New System.Windows.Forms.Panel()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.grdVTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WSPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Yield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Proceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.WSSettledValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qTradeLossID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDealerName = New DevExpress.XtraEditors.TextEdit()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.rtbDealerDesc = New System.Windows.Forms.RichTextBox()
        Me.cmbTypeOfLoss = New FendarenControls.FendarenLookUpEdit()
        Me.cmbMethodOfDeduction = New FendarenControls.FendarenLookUpEdit()
        Me.lblTypeOfLoss = New DevExpress.XtraEditors.LabelControl()
        Me.lblMethodOfDeduction = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealID = New DevExpress.XtraEditors.LabelControl()
        Me.qEventTrxID = New DevExpress.XtraEditors.TextEdit()
        Me.txtTrnID = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.grpTradingLoss, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTradingLoss.SuspendLayout()
        Me.PanelTradingLoss.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDealerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTypeOfLoss.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMethodOfDeduction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qEventTrxID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'qBndTrnID
        '
        Me.qBndTrnID.Caption = "qBndTrnID"
        Me.qBndTrnID.FieldName = "qBndTrnID"
        Me.qBndTrnID.Name = "qBndTrnID"
        Me.qBndTrnID.OptionsColumn.AllowEdit = False
        Me.qBndTrnID.Visible = True
        Me.qBndTrnID.VisibleIndex = 0
        Me.qBndTrnID.Width = 54
        '
        'grpTradingLoss
        '
        Me.grpTradingLoss.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTradingLoss.AppearanceCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpTradingLoss.AppearanceCaption.Options.UseFont = True
        Me.grpTradingLoss.AppearanceCaption.Options.UseForeColor = True
        Me.grpTradingLoss.Controls.Add(Me.PanelTradingLoss)
        Me.grpTradingLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTradingLoss.Location = New System.Drawing.Point(0, 0)
        Me.grpTradingLoss.Name = "grpTradingLoss"
        Me.grpTradingLoss.Size = New System.Drawing.Size(1130, 669)
        Me.grpTradingLoss.TabIndex = 97
        Me.grpTradingLoss.Text = "grpTradingLoss"
        '
        'PanelTradingLoss
        '
        Me.PanelTradingLoss.AutoScroll = True
        Me.PanelTradingLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelTradingLoss.Controls.Add(Me.PanelControl2)
        Me.PanelTradingLoss.Controls.Add(Me.PanelControl1)
        Me.PanelTradingLoss.Controls.Add(Me.TextEdit2)
        Me.PanelTradingLoss.Controls.Add(Me.LabelControl2)
        Me.PanelTradingLoss.Controls.Add(Me.TextEdit3)
        Me.PanelTradingLoss.Controls.Add(Me.LabelControl3)
        Me.PanelTradingLoss.Controls.Add(Me.LabelControl4)
        Me.PanelTradingLoss.Controls.Add(Me.RichTextBox1)
        Me.PanelTradingLoss.Controls.Add(Me.TextEdit1)
        Me.PanelTradingLoss.Controls.Add(Me.LabelControl1)
        Me.PanelTradingLoss.Controls.Add(Me.txtDealerName)
        Me.PanelTradingLoss.Controls.Add(Me.lblDealerName)
        Me.PanelTradingLoss.Controls.Add(Me.lblRemarks)
        Me.PanelTradingLoss.Controls.Add(Me.rtbDealerDesc)
        Me.PanelTradingLoss.Controls.Add(Me.cmbTypeOfLoss)
        Me.PanelTradingLoss.Controls.Add(Me.cmbMethodOfDeduction)
        Me.PanelTradingLoss.Controls.Add(Me.lblTypeOfLoss)
        Me.PanelTradingLoss.Controls.Add(Me.lblMethodOfDeduction)
        Me.PanelTradingLoss.Controls.Add(Me.lblDealID)
        Me.PanelTradingLoss.Controls.Add(Me.qEventTrxID)
        Me.PanelTradingLoss.Controls.Add(Me.txtTrnID)
        Me.PanelTradingLoss.Controls.Add(Me.PanelControl3)
        Me.PanelTradingLoss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTradingLoss.Location = New System.Drawing.Point(2, 20)
        Me.PanelTradingLoss.Name = "PanelTradingLoss"
        Me.PanelTradingLoss.Size = New System.Drawing.Size(1126, 647)
        Me.PanelTradingLoss.TabIndex = 166
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1126, 59)
        Me.PanelControl2.TabIndex = 179
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.btnList)
        Me.PanelControl4.Location = New System.Drawing.Point(5, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(226, 59)
        Me.PanelControl4.TabIndex = 37
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnList.Appearance.Options.UseTextOptions = True
        Me.btnList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnList.Image = My.Resources.Resources.List
        Me.btnList.Location = New System.Drawing.Point(117, 5)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(104, 49)
        Me.btnList.TabIndex = 37
        Me.btnList.Text = "btnList"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.grdMain)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1120, 301)
        Me.PanelControl1.TabIndex = 178
        '
        'grdMain
        '
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.Location = New System.Drawing.Point(2, 2)
        Me.grdMain.MainView = Me.grdVTrn
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(1116, 297)
        Me.grdMain.TabIndex = 31
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVTrn})
        '
        'grdVTrn
        '
        Me.grdVTrn.ColumnPanelRowHeight = 30
        Me.grdVTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qBndTrnID, Me.qTrnCode, Me.qFundCode, Me.qStockCode, Me.TradeDate, Me.ValueDate, Me.MaturityDate, Me.FaceValue, Me.Price, Me.WSPrice, Me.Yield, Me.qCPCode, Me.Proceed, Me.WSProfit, Me.WSSettledValue, Me.SettCurrency, Me.ExchgRateSF, Me.qTradeLossID})
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = ""
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.qBndTrnID
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = 1
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Uploaded"
        Me.grdVTrn.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition1})
        Me.grdVTrn.GridControl = Me.grdMain
        Me.grdVTrn.Name = "grdVTrn"
        Me.grdVTrn.OptionsCustomization.AllowRowSizing = True
        Me.grdVTrn.OptionsCustomization.AllowSort = False
        Me.grdVTrn.OptionsDetail.AllowZoomDetail = False
        Me.grdVTrn.OptionsDetail.EnableMasterViewMode = False
        Me.grdVTrn.OptionsDetail.ShowDetailTabs = False
        Me.grdVTrn.OptionsDetail.SmartDetailExpand = False
        Me.grdVTrn.OptionsView.RowAutoHeight = True
        Me.grdVTrn.OptionsView.ShowDetailButtons = False
        Me.grdVTrn.OptionsView.ShowGroupPanel = False
        Me.grdVTrn.RowHeight = 0
        Me.grdVTrn.SynchronizeClones = False
        '
        'qTrnCode
        '
        Me.qTrnCode.AppearanceCell.Options.UseTextOptions = True
        Me.qTrnCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qTrnCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qTrnCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qTrnCode.Caption = "ColqTrnCode"
        Me.qTrnCode.FieldName = "qTrnCode"
        Me.qTrnCode.Name = "qTrnCode"
        Me.qTrnCode.OptionsColumn.AllowEdit = False
        Me.qTrnCode.Visible = True
        Me.qTrnCode.VisibleIndex = 1
        Me.qTrnCode.Width = 71
        '
        'qFundCode
        '
        Me.qFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.qFundCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qFundCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qFundCode.Caption = "ColFund Code"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.qFundCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 2
        Me.qFundCode.Width = 85
        '
        'qStockCode
        '
        Me.qStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.qStockCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qStockCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.qStockCode.Caption = "ColStock Code"
        Me.qStockCode.FieldName = "qStockCode"
        Me.qStockCode.Name = "qStockCode"
        Me.qStockCode.OptionsColumn.AllowEdit = False
        Me.qStockCode.Visible = True
        Me.qStockCode.VisibleIndex = 3
        Me.qStockCode.Width = 95
        '
        'TradeDate
        '
        Me.TradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.TradeDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.TradeDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TradeDate.Caption = "ColTrade Date"
        Me.TradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TradeDate.FieldName = "TradeDate"
        Me.TradeDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TradeDate.Name = "TradeDate"
        Me.TradeDate.OptionsColumn.AllowEdit = False
        Me.TradeDate.Visible = True
        Me.TradeDate.VisibleIndex = 4
        Me.TradeDate.Width = 119
        '
        'ValueDate
        '
        Me.ValueDate.AppearanceCell.Options.UseTextOptions = True
        Me.ValueDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ValueDate.AppearanceHeader.Options.UseTextOptions = True
        Me.ValueDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ValueDate.Caption = "ValueDate"
        Me.ValueDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.ValueDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ValueDate.FieldName = "ValueDate"
        Me.ValueDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.ValueDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ValueDate.Name = "ValueDate"
        Me.ValueDate.OptionsColumn.AllowEdit = False
        Me.ValueDate.Visible = True
        Me.ValueDate.VisibleIndex = 5
        Me.ValueDate.Width = 105
        '
        'MaturityDate
        '
        Me.MaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.MaturityDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.MaturityDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MaturityDate.Caption = "ColMaturity Date"
        Me.MaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.MaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MaturityDate.FieldName = "MaturityDate"
        Me.MaturityDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.MaturityDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MaturityDate.Name = "MaturityDate"
        Me.MaturityDate.OptionsColumn.AllowEdit = False
        Me.MaturityDate.Visible = True
        Me.MaturityDate.VisibleIndex = 6
        Me.MaturityDate.Width = 95
        '
        'FaceValue
        '
        Me.FaceValue.AppearanceCell.Options.UseTextOptions = True
        Me.FaceValue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.FaceValue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FaceValue.Caption = "ColUnit Face Value"
        Me.FaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.FaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.FaceValue.FieldName = "FaceValue"
        Me.FaceValue.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.FaceValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.FaceValue.Name = "FaceValue"
        Me.FaceValue.OptionsColumn.AllowEdit = False
        Me.FaceValue.Visible = True
        Me.FaceValue.VisibleIndex = 7
        Me.FaceValue.Width = 137
        '
        'Price
        '
        Me.Price.AppearanceCell.Options.UseTextOptions = True
        Me.Price.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Price.AppearanceHeader.Options.UseTextOptions = True
        Me.Price.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Price.Caption = "ColPrice"
        Me.Price.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.Price.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Price.FieldName = "Price"
        Me.Price.GroupFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.Price.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Price.Name = "Price"
        Me.Price.OptionsColumn.AllowEdit = False
        Me.Price.Visible = True
        Me.Price.VisibleIndex = 8
        Me.Price.Width = 128
        '
        'WSPrice
        '
        Me.WSPrice.AppearanceCell.Options.UseTextOptions = True
        Me.WSPrice.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.WSPrice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSPrice.Caption = "ColWSPrice"
        Me.WSPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.WSPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSPrice.FieldName = "WSPrice"
        Me.WSPrice.GroupFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.WSPrice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSPrice.Name = "WSPrice"
        Me.WSPrice.OptionsColumn.AllowEdit = False
        Me.WSPrice.Visible = True
        Me.WSPrice.VisibleIndex = 9
        Me.WSPrice.Width = 106
        '
        'Yield
        '
        Me.Yield.Caption = "ColYield"
        Me.Yield.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.Yield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Yield.FieldName = "Yield"
        Me.Yield.Name = "Yield"
        Me.Yield.OptionsColumn.AllowEdit = False
        Me.Yield.Visible = True
        Me.Yield.VisibleIndex = 10
        Me.Yield.Width = 124
        '
        'qCPCode
        '
        Me.qCPCode.Caption = "ColqCPCode"
        Me.qCPCode.FieldName = "qCPCode"
        Me.qCPCode.Name = "qCPCode"
        Me.qCPCode.OptionsColumn.AllowEdit = False
        Me.qCPCode.Visible = True
        Me.qCPCode.VisibleIndex = 11
        Me.qCPCode.Width = 124
        '
        'Proceed
        '
        Me.Proceed.AppearanceCell.Options.UseTextOptions = True
        Me.Proceed.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Proceed.AppearanceHeader.Options.UseTextOptions = True
        Me.Proceed.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Proceed.Caption = "ColProceed"
        Me.Proceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.Proceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Proceed.FieldName = "Proceed"
        Me.Proceed.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.Proceed.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.Proceed.Name = "Proceed"
        Me.Proceed.OptionsColumn.AllowEdit = False
        Me.Proceed.Visible = True
        Me.Proceed.VisibleIndex = 12
        Me.Proceed.Width = 88
        '
        'WSProfit
        '
        Me.WSProfit.AppearanceCell.Options.UseTextOptions = True
        Me.WSProfit.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSProfit.AppearanceHeader.Options.UseTextOptions = True
        Me.WSProfit.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSProfit.Caption = "ColWs Profit"
        Me.WSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSProfit.FieldName = "WSProfit"
        Me.WSProfit.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSProfit.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSProfit.Name = "WSProfit"
        Me.WSProfit.OptionsColumn.AllowEdit = False
        Me.WSProfit.Visible = True
        Me.WSProfit.VisibleIndex = 13
        Me.WSProfit.Width = 96
        '
        'WSSettledValue
        '
        Me.WSSettledValue.AppearanceCell.Options.UseTextOptions = True
        Me.WSSettledValue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSSettledValue.AppearanceHeader.Options.UseTextOptions = True
        Me.WSSettledValue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.WSSettledValue.Caption = "ColWSSettledValue"
        Me.WSSettledValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSSettledValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSSettledValue.FieldName = "WSSettledValue"
        Me.WSSettledValue.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.WSSettledValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.WSSettledValue.Name = "WSSettledValue"
        Me.WSSettledValue.OptionsColumn.AllowEdit = False
        Me.WSSettledValue.Visible = True
        Me.WSSettledValue.VisibleIndex = 14
        Me.WSSettledValue.Width = 142
        '
        'SettCurrency
        '
        Me.SettCurrency.Caption = "ColSettCcy"
        Me.SettCurrency.FieldName = "SettCurrency"
        Me.SettCurrency.Name = "SettCurrency"
        Me.SettCurrency.OptionsColumn.AllowEdit = False
        Me.SettCurrency.Visible = True
        Me.SettCurrency.VisibleIndex = 15
        Me.SettCurrency.Width = 106
        '
        'ExchgRateSF
        '
        Me.ExchgRateSF.AppearanceCell.Options.UseTextOptions = True
        Me.ExchgRateSF.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ExchgRateSF.AppearanceHeader.Options.UseTextOptions = True
        Me.ExchgRateSF.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ExchgRateSF.Caption = "ColExchg Rate"
        Me.ExchgRateSF.FieldName = "ExchgRateSF"
        Me.ExchgRateSF.Name = "ExchgRateSF"
        Me.ExchgRateSF.OptionsColumn.AllowEdit = False
        Me.ExchgRateSF.Visible = True
        Me.ExchgRateSF.VisibleIndex = 16
        Me.ExchgRateSF.Width = 97
        '
        'qTradeLossID
        '
        Me.qTradeLossID.Caption = "ColTradeLossID"
        Me.qTradeLossID.FieldName = "qTradeLossID"
        Me.qTradeLossID.Name = "qTradeLossID"
        Me.qTradeLossID.OptionsColumn.AllowEdit = False
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(561, 532)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(235, 20)
        Me.TextEdit2.TabIndex = 176
        Me.TextEdit2.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(434, 535)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 177
        Me.LabelControl2.Text = "LabelControl2"
        Me.LabelControl2.Visible = False
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(561, 506)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit3.Properties.ReadOnly = True
        Me.TextEdit3.Size = New System.Drawing.Size(235, 20)
        Me.TextEdit3.TabIndex = 174
        Me.TextEdit3.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(434, 509)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 175
        Me.LabelControl3.Text = "LabelControl3"
        Me.LabelControl3.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(434, 425)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl4.TabIndex = 173
        Me.LabelControl4.Text = "LabelControl4"
        Me.LabelControl4.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(561, 426)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(235, 78)
        Me.RichTextBox1.TabIndex = 172
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(561, 396)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(235, 20)
        Me.TextEdit1.TabIndex = 170
        Me.TextEdit1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(434, 399)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 171
        Me.LabelControl1.Text = "LabelControl1"
        Me.LabelControl1.Visible = False
        '
        'txtDealerName
        '
        Me.txtDealerName.Location = New System.Drawing.Point(561, 370)
        Me.txtDealerName.Name = "txtDealerName"
        Me.txtDealerName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDealerName.Properties.Appearance.Options.UseBackColor = True
        Me.txtDealerName.Properties.ReadOnly = True
        Me.txtDealerName.Size = New System.Drawing.Size(235, 20)
        Me.txtDealerName.TabIndex = 168
        Me.txtDealerName.Visible = False
        '
        'lblDealerName
        '
        Me.lblDealerName.Location = New System.Drawing.Point(434, 373)
        Me.lblDealerName.Name = "lblDealerName"
        Me.lblDealerName.Size = New System.Drawing.Size(68, 13)
        Me.lblDealerName.TabIndex = 169
        Me.lblDealerName.Text = "lblDealerName"
        Me.lblDealerName.Visible = False
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(47, 452)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 167
        Me.lblRemarks.Text = "lblRemarks"
        '
        'rtbDealerDesc
        '
        Me.rtbDealerDesc.Location = New System.Drawing.Point(174, 449)
        Me.rtbDealerDesc.Name = "rtbDealerDesc"
        Me.rtbDealerDesc.Size = New System.Drawing.Size(235, 78)
        Me.rtbDealerDesc.TabIndex = 166
        Me.rtbDealerDesc.Text = ""
        '
        'cmbTypeOfLoss
        '
        Me.cmbTypeOfLoss.Location = New System.Drawing.Point(174, 396)
        Me.cmbTypeOfLoss.Name = "cmbTypeOfLoss"
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbTypeOfLoss.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.cmbTypeOfLoss.Properties.DropDownRows = 8
        Me.cmbTypeOfLoss.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbTypeOfLoss.Properties.HotTrackItems = False
        Me.cmbTypeOfLoss.Properties.NullText = ""
        Me.cmbTypeOfLoss.Properties.PopupWidth = 350
        Me.cmbTypeOfLoss.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTypeOfLoss.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTypeOfLoss.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTypeOfLoss.Size = New System.Drawing.Size(235, 20)
        Me.cmbTypeOfLoss.TabIndex = 162
        '
        'cmbMethodOfDeduction
        '
        Me.cmbMethodOfDeduction.Location = New System.Drawing.Point(174, 423)
        Me.cmbMethodOfDeduction.Name = "cmbMethodOfDeduction"
        ToolTipTitleItem2.Text = "Financial Institution"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Financial Institution."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbMethodOfDeduction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2, True)})
        Me.cmbMethodOfDeduction.Properties.DropDownRows = 8
        Me.cmbMethodOfDeduction.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbMethodOfDeduction.Properties.HotTrackItems = False
        Me.cmbMethodOfDeduction.Properties.NullText = ""
        Me.cmbMethodOfDeduction.Properties.PopupWidth = 350
        Me.cmbMethodOfDeduction.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbMethodOfDeduction.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbMethodOfDeduction.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMethodOfDeduction.Size = New System.Drawing.Size(235, 20)
        Me.cmbMethodOfDeduction.TabIndex = 163
        '
        'lblTypeOfLoss
        '
        Me.lblTypeOfLoss.Location = New System.Drawing.Point(47, 398)
        Me.lblTypeOfLoss.Name = "lblTypeOfLoss"
        Me.lblTypeOfLoss.Size = New System.Drawing.Size(67, 13)
        Me.lblTypeOfLoss.TabIndex = 164
        Me.lblTypeOfLoss.Text = "lblTypeOfLoss"
        '
        'lblMethodOfDeduction
        '
        Me.lblMethodOfDeduction.Location = New System.Drawing.Point(47, 426)
        Me.lblMethodOfDeduction.Name = "lblMethodOfDeduction"
        Me.lblMethodOfDeduction.Size = New System.Drawing.Size(106, 13)
        Me.lblMethodOfDeduction.TabIndex = 165
        Me.lblMethodOfDeduction.Text = "lblMethodOfDeduction"
        '
        'lblDealID
        '
        Me.lblDealID.Location = New System.Drawing.Point(47, 372)
        Me.lblDealID.Name = "lblDealID"
        Me.lblDealID.Size = New System.Drawing.Size(42, 13)
        Me.lblDealID.TabIndex = 161
        Me.lblDealID.Text = "lblDealID"
        '
        'qEventTrxID
        '
        Me.qEventTrxID.Location = New System.Drawing.Point(174, 370)
        Me.qEventTrxID.Name = "qEventTrxID"
        Me.qEventTrxID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.qEventTrxID.Properties.Appearance.Options.UseBackColor = True
        Me.qEventTrxID.Properties.ReadOnly = True
        Me.qEventTrxID.Size = New System.Drawing.Size(235, 20)
        Me.qEventTrxID.TabIndex = 159
        '
        'txtTrnID
        '
        Me.txtTrnID.Enabled = False
        Me.txtTrnID.Location = New System.Drawing.Point(174, 370)
        Me.txtTrnID.Name = "txtTrnID"
        Me.txtTrnID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTrnID.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrnID.Properties.ReadOnly = True
        Me.txtTrnID.Size = New System.Drawing.Size(150, 20)
        Me.txtTrnID.TabIndex = 160
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.btnSave)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 584)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1126, 63)
        Me.PanelControl3.TabIndex = 95
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.Location = New System.Drawing.Point(1039, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 59)
        Me.btnSave.TabIndex = 34
        Me.btnSave.Text = "btnSave"
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'UcRPTradingLoss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpTradingLoss)
        Me.Name = "UcRPTradingLoss"
        Me.Size = New System.Drawing.Size(1130, 669)
        CType(Me.grpTradingLoss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTradingLoss.ResumeLayout(False)
        Me.PanelTradingLoss.ResumeLayout(False)
        Me.PanelTradingLoss.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDealerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTypeOfLoss.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMethodOfDeduction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qEventTrxID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTradingLoss As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelTradingLoss As System.Windows.Forms.Panel
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDealerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rtbDealerDesc As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbTypeOfLoss As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbMethodOfDeduction As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTypeOfLoss As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMethodOfDeduction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDealID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents qEventTrxID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTrnID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdVTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qBndTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WSPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WSSettledValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents WSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Proceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Yield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qTradeLossID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton

End Class
