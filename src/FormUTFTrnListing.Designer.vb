<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFTrnListing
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcUTFDeal = New DevExpress.XtraGrid.GridControl()
        Me.gvUTFDeal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColEvtTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RpChkDelete = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ChkDelete = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CheckDelete = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTranCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.GcUTFTrnListing = New DevExpress.XtraEditors.GroupControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.pcButton = New DevExpress.XtraEditors.PanelControl()
        Me.pcButtonRight = New DevExpress.XtraEditors.PanelControl()
        CType(Me.gcUTFDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUTFDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RpChkDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcUTFTrnListing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcUTFTrnListing.SuspendLayout()
        CType(Me.pcButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcButton.SuspendLayout()
        CType(Me.pcButtonRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcButtonRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcUTFDeal
        '
        Me.gcUTFDeal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUTFDeal.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcUTFDeal.Location = New System.Drawing.Point(0, 151)
        Me.gcUTFDeal.MainView = Me.gvUTFDeal
        Me.gcUTFDeal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcUTFDeal.Name = "gcUTFDeal"
        Me.gcUTFDeal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RpChkDelete, Me.ChkDelete, Me.CheckDelete})
        Me.gcUTFDeal.Size = New System.Drawing.Size(870, 220)
        Me.gcUTFDeal.TabIndex = 111
        Me.gcUTFDeal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUTFDeal})
        '
        'gvUTFDeal
        '
        Me.gvUTFDeal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColEvtTrxID, Me.gvColFundCode, Me.gvColTranCode, Me.gvColTradeDate, Me.gvColPayDate, Me.gvColAccDate, Me.gvColCPCode, Me.gvColStockCode, Me.gvColQuantity, Me.gvColExchgRate, Me.gvColTranPrice, Me.gvColNetProceed})
        Me.gvUTFDeal.GridControl = Me.gcUTFDeal
        Me.gvUTFDeal.Name = "gvUTFDeal"
        Me.gvUTFDeal.OptionsView.ShowGroupPanel = False
        '
        'gvColEvtTrxID
        '
        Me.gvColEvtTrxID.Caption = "gvColEvtTrxID"
        Me.gvColEvtTrxID.FieldName = "qEventTrxID"
        Me.gvColEvtTrxID.Name = "gvColEvtTrxID"
        Me.gvColEvtTrxID.OptionsColumn.AllowEdit = False
        Me.gvColEvtTrxID.Visible = True
        Me.gvColEvtTrxID.VisibleIndex = 0
        Me.gvColEvtTrxID.Width = 100
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 1
        Me.gvColFundCode.Width = 91
        '
        'gvColTranCode
        '
        Me.gvColTranCode.Caption = "gvColTranCode"
        Me.gvColTranCode.FieldName = "qTrnCode"
        Me.gvColTranCode.Name = "gvColTranCode"
        Me.gvColTranCode.OptionsColumn.AllowEdit = False
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "gvColTradeDate"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 2
        Me.gvColTradeDate.Width = 91
        '
        'gvColPayDate
        '
        Me.gvColPayDate.Caption = "gvColPayDate"
        Me.gvColPayDate.FieldName = "PayDate"
        Me.gvColPayDate.Name = "gvColPayDate"
        Me.gvColPayDate.OptionsColumn.AllowEdit = False
        Me.gvColPayDate.Visible = True
        Me.gvColPayDate.VisibleIndex = 3
        Me.gvColPayDate.Width = 91
        '
        'gvColAccDate
        '
        Me.gvColAccDate.Caption = "gvColAccDate"
        Me.gvColAccDate.FieldName = "AccDate"
        Me.gvColAccDate.Name = "gvColAccDate"
        Me.gvColAccDate.OptionsColumn.AllowEdit = False
        Me.gvColAccDate.Visible = True
        Me.gvColAccDate.VisibleIndex = 4
        Me.gvColAccDate.Width = 91
        '
        'gvColCPCode
        '
        Me.gvColCPCode.Caption = "gvColCPCode"
        Me.gvColCPCode.FieldName = "qCPCode"
        Me.gvColCPCode.Name = "gvColCPCode"
        Me.gvColCPCode.OptionsColumn.AllowEdit = False
        Me.gvColCPCode.Visible = True
        Me.gvColCPCode.VisibleIndex = 5
        Me.gvColCPCode.Width = 91
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 6
        Me.gvColStockCode.Width = 91
        '
        'gvColQuantity
        '
        Me.gvColQuantity.Caption = "gvColQuantity"
        Me.gvColQuantity.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvColQuantity.FieldName = "UnitFaceValue"
        Me.gvColQuantity.Name = "gvColQuantity"
        Me.gvColQuantity.OptionsColumn.AllowEdit = False
        Me.gvColQuantity.Visible = True
        Me.gvColQuantity.VisibleIndex = 7
        Me.gvColQuantity.Width = 91
        '
        'gvColExchgRate
        '
        Me.gvColExchgRate.Caption = "gvColExchgRate"
        Me.gvColExchgRate.FieldName = "ExchgRateSF"
        Me.gvColExchgRate.Name = "gvColExchgRate"
        Me.gvColExchgRate.OptionsColumn.AllowEdit = False
        Me.gvColExchgRate.Visible = True
        Me.gvColExchgRate.VisibleIndex = 8
        Me.gvColExchgRate.Width = 98
        '
        'gvColTranPrice
        '
        Me.gvColTranPrice.Caption = "gvColTranPrice"
        Me.gvColTranPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);-"
        Me.gvColTranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvColTranPrice.FieldName = "TranPrice"
        Me.gvColTranPrice.Name = "gvColTranPrice"
        Me.gvColTranPrice.OptionsColumn.AllowEdit = False
        Me.gvColTranPrice.Visible = True
        Me.gvColTranPrice.VisibleIndex = 9
        Me.gvColTranPrice.Width = 77
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "gvColNetProceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvColNetProceed.FieldName = "SCNetProceed"
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.OptionsColumn.AllowEdit = False
        Me.gvColNetProceed.Visible = True
        Me.gvColNetProceed.VisibleIndex = 10
        Me.gvColNetProceed.Width = 83
        '
        'RpChkDelete
        '
        Me.RpChkDelete.AutoHeight = False
        Me.RpChkDelete.Name = "RpChkDelete"
        '
        'ChkDelete
        '
        Me.ChkDelete.AutoHeight = False
        Me.ChkDelete.Name = "ChkDelete"
        '
        'CheckDelete
        '
        Me.CheckDelete.AutoHeight = False
        Me.CheckDelete.Name = "CheckDelete"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = New Date(3000, 1, 1, 12, 0, 0, 0)
        Me.dtpTradeDate.Location = New System.Drawing.Point(169, 115)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpTradeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTradeDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpTradeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtpTradeDate.Properties.Mask.BeepOnError = True
        Me.dtpTradeDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.dtpTradeDate.Size = New System.Drawing.Size(107, 20)
        ToolTipTitleItem1.Text = "Trade Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select the Trade Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpTradeDate.SuperTip = SuperToolTip1
        Me.dtpTradeDate.TabIndex = 3
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(51, 118)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 113
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(169, 63)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions1)})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select the fund code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.SuperTip = SuperToolTip2
        Me.cmbFundCode.TabIndex = 1
        '
        'cmbTranCode
        '
        Me.cmbTranCode.EditValue = ""
        Me.cmbTranCode.Location = New System.Drawing.Point(169, 37)
        Me.cmbTranCode.Name = "cmbTranCode"
        Me.cmbTranCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmbTranCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranCode.Properties.Items.AddRange(New Object() {"", "Purchase", "Sale"})
        Me.cmbTranCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "Transaction Type"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select the transaction type"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbTranCode.SuperTip = SuperToolTip3
        Me.cmbTranCode.TabIndex = 0
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(51, 40)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 116
        Me.lblTranType.Text = "lblTranType"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(51, 66)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 117
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(169, 89)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions2)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem4.Text = "Stock Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please select the stock code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmbStockCode.SuperTip = SuperToolTip4
        Me.cmbStockCode.TabIndex = 2
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(51, 92)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 118
        Me.lblStockCode.Text = "lblStockCode"
        '
        'GcUTFTrnListing
        '
        Me.GcUTFTrnListing.Controls.Add(Me.cmbTranCode)
        Me.GcUTFTrnListing.Controls.Add(Me.cmbFundCode)
        Me.GcUTFTrnListing.Controls.Add(Me.lblTranType)
        Me.GcUTFTrnListing.Controls.Add(Me.lblTradeDate)
        Me.GcUTFTrnListing.Controls.Add(Me.lblFundCode)
        Me.GcUTFTrnListing.Controls.Add(Me.lblStockCode)
        Me.GcUTFTrnListing.Controls.Add(Me.cmbStockCode)
        Me.GcUTFTrnListing.Controls.Add(Me.dtpTradeDate)
        Me.GcUTFTrnListing.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcUTFTrnListing.Location = New System.Drawing.Point(0, 0)
        Me.GcUTFTrnListing.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GcUTFTrnListing.Name = "GcUTFTrnListing"
        Me.GcUTFTrnListing.Size = New System.Drawing.Size(870, 151)
        Me.GcUTFTrnListing.TabIndex = 120
        Me.GcUTFTrnListing.Text = "GcUTFTrnListing"
        '
        'btnList
        '
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnList.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(2, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(90, 57)
        Me.btnList.TabIndex = 6
        Me.btnList.Text = "btnList"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(92, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 57)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "btnCancel"
        '
        'pcButton
        '
        Me.pcButton.Controls.Add(Me.pcButtonRight)
        Me.pcButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pcButton.Location = New System.Drawing.Point(0, 371)
        Me.pcButton.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcButton.Name = "pcButton"
        Me.pcButton.Size = New System.Drawing.Size(870, 65)
        Me.pcButton.TabIndex = 121
        '
        'pcButtonRight
        '
        Me.pcButtonRight.Controls.Add(Me.btnCancel)
        Me.pcButtonRight.Controls.Add(Me.btnList)
        Me.pcButtonRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pcButtonRight.Location = New System.Drawing.Point(684, 2)
        Me.pcButtonRight.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcButtonRight.Name = "pcButtonRight"
        Me.pcButtonRight.Size = New System.Drawing.Size(184, 61)
        Me.pcButtonRight.TabIndex = 8
        '
        'FormUTFTrnListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 436)
        Me.Controls.Add(Me.gcUTFDeal)
        Me.Controls.Add(Me.pcButton)
        Me.Controls.Add(Me.GcUTFTrnListing)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FormUTFTrnListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUTFTrnListing"
        CType(Me.gcUTFDeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUTFDeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RpChkDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcUTFTrnListing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcUTFTrnListing.ResumeLayout(False)
        Me.GcUTFTrnListing.PerformLayout()
        CType(Me.pcButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcButton.ResumeLayout(False)
        CType(Me.pcButtonRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcButtonRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcUTFDeal As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvUTFDeal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CheckDelete As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gvColEvtTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RpChkDelete As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ChkDelete As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbTranCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GcUTFTrnListing As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pcButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pcButtonRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvColExchgRate As DevExpress.XtraGrid.Columns.GridColumn
End Class
