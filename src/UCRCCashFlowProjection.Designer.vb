<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRCCashFlowProjection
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
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelDeal = New DevExpress.XtraEditors.PanelControl()
        Me.grdTrn = New DevExpress.XtraGrid.GridControl()
        Me.grdCashFlowTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAmountFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCshID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTransactionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbSettlementLeg = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.pTran = New DevExpress.XtraEditors.PanelControl()
        Me.GcCashProjectionLisiting = New DevExpress.XtraEditors.GroupControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaymentEntity = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPaymentEntity = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCycle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDeal.SuspendLayout()
        CType(Me.grdTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCashFlowTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettlementLeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTran.SuspendLayout()
        CType(Me.GcCashProjectionLisiting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCashProjectionLisiting.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbPaymentEntity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelDeal
        '
        Me.PanelDeal.Controls.Add(Me.grdTrn)
        Me.PanelDeal.Controls.Add(Me.pTran)
        Me.PanelDeal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDeal.Location = New System.Drawing.Point(0, 0)
        Me.PanelDeal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelDeal.Name = "PanelDeal"
        Me.PanelDeal.Size = New System.Drawing.Size(1457, 681)
        Me.PanelDeal.TabIndex = 3
        '
        'grdTrn
        '
        Me.grdTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdTrn.Location = New System.Drawing.Point(2, 116)
        Me.grdTrn.MainView = Me.grdCashFlowTrn
        Me.grdTrn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdTrn.Name = "grdTrn"
        Me.grdTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbSettlementLeg})
        Me.grdTrn.Size = New System.Drawing.Size(1453, 563)
        Me.grdTrn.TabIndex = 3
        Me.grdTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCashFlowTrn})
        '
        'grdCashFlowTrn
        '
        Me.grdCashFlowTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcqFundCode, Me.gcqTrnCode, Me.gcStockCurrency, Me.gcAmountFC, Me.gcType, Me.gcqCshID, Me.gcTransactionID, Me.gcSettleDate, Me.gcFundName})
        Me.grdCashFlowTrn.CustomizationFormBounds = New System.Drawing.Rectangle(1150, 408, 252, 219)
        Me.grdCashFlowTrn.DetailHeight = 431
        Me.grdCashFlowTrn.GridControl = Me.grdTrn
        Me.grdCashFlowTrn.Name = "grdCashFlowTrn"
        Me.grdCashFlowTrn.OptionsView.ShowGroupPanel = False
        '
        'gcqFundCode
        '
        Me.gcqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gcqFundCode.Caption = "gcqFundCode"
        Me.gcqFundCode.FieldName = "qFundCode"
        Me.gcqFundCode.MinWidth = 23
        Me.gcqFundCode.Name = "gcqFundCode"
        Me.gcqFundCode.OptionsColumn.AllowEdit = False
        Me.gcqFundCode.ToolTip = "Fund Code"
        Me.gcqFundCode.Visible = True
        Me.gcqFundCode.VisibleIndex = 0
        Me.gcqFundCode.Width = 106
        '
        'gcqTrnCode
        '
        Me.gcqTrnCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqTrnCode.AppearanceHeader.Options.UseFont = True
        Me.gcqTrnCode.Caption = "gcqTrnCode"
        Me.gcqTrnCode.FieldName = "qTrnCode"
        Me.gcqTrnCode.MinWidth = 23
        Me.gcqTrnCode.Name = "gcqTrnCode"
        Me.gcqTrnCode.OptionsColumn.AllowEdit = False
        Me.gcqTrnCode.ToolTip = "Transaction Code"
        Me.gcqTrnCode.Visible = True
        Me.gcqTrnCode.VisibleIndex = 5
        Me.gcqTrnCode.Width = 118
        '
        'gcStockCurrency
        '
        Me.gcStockCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcStockCurrency.AppearanceHeader.Options.UseFont = True
        Me.gcStockCurrency.Caption = "gcStockCurrency"
        Me.gcStockCurrency.FieldName = "StockCurrency"
        Me.gcStockCurrency.MinWidth = 23
        Me.gcStockCurrency.Name = "gcStockCurrency"
        Me.gcStockCurrency.OptionsColumn.AllowEdit = False
        Me.gcStockCurrency.ToolTip = "Stock Currency"
        Me.gcStockCurrency.Visible = True
        Me.gcStockCurrency.VisibleIndex = 7
        Me.gcStockCurrency.Width = 217
        '
        'gcAmountFC
        '
        Me.gcAmountFC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcAmountFC.AppearanceHeader.Options.UseFont = True
        Me.gcAmountFC.Caption = "gcAmountFC"
        Me.gcAmountFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gcAmountFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcAmountFC.FieldName = "AmountFC"
        Me.gcAmountFC.MinWidth = 23
        Me.gcAmountFC.Name = "gcAmountFC"
        Me.gcAmountFC.OptionsColumn.AllowEdit = False
        Me.gcAmountFC.ToolTip = "Amount in Fund Currency"
        Me.gcAmountFC.Visible = True
        Me.gcAmountFC.VisibleIndex = 3
        Me.gcAmountFC.Width = 141
        '
        'gcType
        '
        Me.gcType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcType.AppearanceHeader.Options.UseFont = True
        Me.gcType.Caption = "gcType"
        Me.gcType.FieldName = "Type"
        Me.gcType.MinWidth = 23
        Me.gcType.Name = "gcType"
        Me.gcType.OptionsColumn.AllowEdit = False
        Me.gcType.ToolTip = "Type"
        Me.gcType.Visible = True
        Me.gcType.VisibleIndex = 4
        Me.gcType.Width = 164
        '
        'gcqCshID
        '
        Me.gcqCshID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcqCshID.AppearanceHeader.Options.UseFont = True
        Me.gcqCshID.Caption = "gcqCshID"
        Me.gcqCshID.FieldName = "qCshID"
        Me.gcqCshID.MinWidth = 23
        Me.gcqCshID.Name = "gcqCshID"
        Me.gcqCshID.Visible = True
        Me.gcqCshID.VisibleIndex = 8
        Me.gcqCshID.Width = 150
        '
        'gcTransactionID
        '
        Me.gcTransactionID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcTransactionID.AppearanceHeader.Options.UseFont = True
        Me.gcTransactionID.Caption = "gcTransactionID"
        Me.gcTransactionID.FieldName = "qTranID"
        Me.gcTransactionID.MinWidth = 23
        Me.gcTransactionID.Name = "gcTransactionID"
        Me.gcTransactionID.OptionsColumn.AllowEdit = False
        Me.gcTransactionID.ToolTip = "Transaction ID"
        Me.gcTransactionID.Visible = True
        Me.gcTransactionID.VisibleIndex = 6
        Me.gcTransactionID.Width = 183
        '
        'gcSettleDate
        '
        Me.gcSettleDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcSettleDate.AppearanceHeader.Options.UseFont = True
        Me.gcSettleDate.Caption = "gcSettleDate"
        Me.gcSettleDate.FieldName = "SetDate"
        Me.gcSettleDate.MinWidth = 23
        Me.gcSettleDate.Name = "gcSettleDate"
        Me.gcSettleDate.OptionsColumn.AllowEdit = False
        Me.gcSettleDate.Visible = True
        Me.gcSettleDate.VisibleIndex = 2
        Me.gcSettleDate.Width = 115
        '
        'gcFundName
        '
        Me.gcFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcFundName.AppearanceHeader.Options.UseFont = True
        Me.gcFundName.Caption = "gcFundName"
        Me.gcFundName.FieldName = "FundName"
        Me.gcFundName.MinWidth = 23
        Me.gcFundName.Name = "gcFundName"
        Me.gcFundName.OptionsColumn.AllowEdit = False
        Me.gcFundName.Visible = True
        Me.gcFundName.VisibleIndex = 1
        Me.gcFundName.Width = 260
        '
        'cmbSettlementLeg
        '
        Me.cmbSettlementLeg.AutoHeight = False
        Me.cmbSettlementLeg.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettlementLeg.Name = "cmbSettlementLeg"
        '
        'pTran
        '
        Me.pTran.Controls.Add(Me.GcCashProjectionLisiting)
        Me.pTran.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTran.Location = New System.Drawing.Point(2, 2)
        Me.pTran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pTran.Name = "pTran"
        Me.pTran.Size = New System.Drawing.Size(1453, 114)
        Me.pTran.TabIndex = 2
        '
        'GcCashProjectionLisiting
        '
        Me.GcCashProjectionLisiting.Controls.Add(Me.cmbFundCode)
        Me.GcCashProjectionLisiting.Controls.Add(Me.PanelControl1)
        Me.GcCashProjectionLisiting.Controls.Add(Me.lblFund)
        Me.GcCashProjectionLisiting.Controls.Add(Me.lblPaymentEntity)
        Me.GcCashProjectionLisiting.Controls.Add(Me.lblSettlementDate)
        Me.GcCashProjectionLisiting.Controls.Add(Me.cmbPaymentEntity)
        Me.GcCashProjectionLisiting.Controls.Add(Me.cmbCycle)
        Me.GcCashProjectionLisiting.Controls.Add(Me.dtSettleDate)
        Me.GcCashProjectionLisiting.Controls.Add(Me.lblCycle)
        Me.GcCashProjectionLisiting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCashProjectionLisiting.Location = New System.Drawing.Point(2, 2)
        Me.GcCashProjectionLisiting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GcCashProjectionLisiting.Name = "GcCashProjectionLisiting"
        Me.GcCashProjectionLisiting.Size = New System.Drawing.Size(1449, 110)
        Me.GcCashProjectionLisiting.TabIndex = 24
        Me.GcCashProjectionLisiting.Text = "GcCashProjectionLisiting"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(131, 41)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, SerializableAppearanceObject12, SerializableAppearanceObject13, SerializableAppearanceObject14, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem13.Text = "Fund Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select fund code"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.cmbFundCode.SuperTip = SuperToolTip13
        Me.cmbFundCode.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnLoadAll)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(1143, 28)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(304, 80)
        Me.PanelControl1.TabIndex = 23
        '
        'btnLoadAll
        '
        Me.btnLoadAll.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(184, 10)
        Me.btnLoadAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(117, 69)
        Me.btnLoadAll.TabIndex = 2
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(23, 43)
        Me.lblFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(41, 16)
        Me.lblFund.TabIndex = 0
        Me.lblFund.Text = "lblFund"
        '
        'lblPaymentEntity
        '
        Me.lblPaymentEntity.Location = New System.Drawing.Point(367, 44)
        Me.lblPaymentEntity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPaymentEntity.Name = "lblPaymentEntity"
        Me.lblPaymentEntity.Size = New System.Drawing.Size(93, 16)
        Me.lblPaymentEntity.TabIndex = 21
        Me.lblPaymentEntity.Text = "lblPaymentEntity"
        '
        'lblSettlementDate
        '
        Me.lblSettlementDate.Location = New System.Drawing.Point(23, 76)
        Me.lblSettlementDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSettlementDate.Name = "lblSettlementDate"
        Me.lblSettlementDate.Size = New System.Drawing.Size(101, 16)
        Me.lblSettlementDate.TabIndex = 18
        Me.lblSettlementDate.Text = "lblSettlementDate"
        '
        'cmbPaymentEntity
        '
        Me.cmbPaymentEntity.Location = New System.Drawing.Point(475, 41)
        Me.cmbPaymentEntity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbPaymentEntity.Name = "cmbPaymentEntity"
        Me.cmbPaymentEntity.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbPaymentEntity.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbPaymentEntity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbPaymentEntity.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbPaymentEntity.Properties.DropDownRows = 8
        Me.cmbPaymentEntity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPaymentEntity.Properties.HotTrackItems = False
        Me.cmbPaymentEntity.Properties.NullText = ""
        Me.cmbPaymentEntity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPaymentEntity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbPaymentEntity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPaymentEntity.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem15.Text = "Fund Code"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Please select fund code"
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.cmbPaymentEntity.SuperTip = SuperToolTip11
        Me.cmbPaymentEntity.TabIndex = 20
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(475, 73)
        Me.cmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCycle.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCycle.Properties.DropDownRows = 8
        Me.cmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCycle.Properties.HotTrackItems = False
        Me.cmbCycle.Properties.NullText = ""
        Me.cmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCycle.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem33.Text = "Stock Cycle"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select stock cycle"
        SuperToolTip12.Items.Add(ToolTipTitleItem33)
        SuperToolTip12.Items.Add(ToolTipItem9)
        Me.cmbCycle.SuperTip = SuperToolTip12
        Me.cmbCycle.TabIndex = 1
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(131, 73)
        Me.dtSettleDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem1.Text = "Trade Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select the Trade date."
        SuperToolTip10.Items.Add(ToolTipTitleItem1)
        SuperToolTip10.Items.Add(ToolTipItem1)
        Me.dtSettleDate.SuperTip = SuperToolTip10
        Me.dtSettleDate.TabIndex = 19
        '
        'lblCycle
        '
        Me.lblCycle.Location = New System.Drawing.Point(367, 76)
        Me.lblCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCycle.Name = "lblCycle"
        Me.lblCycle.Size = New System.Drawing.Size(43, 16)
        Me.lblCycle.TabIndex = 15
        Me.lblCycle.Text = "lblCycle"
        '
        'UCRCCashFlowProjection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelDeal)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRCCashFlowProjection"
        Me.Size = New System.Drawing.Size(1457, 681)
        CType(Me.PanelDeal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDeal.ResumeLayout(False)
        CType(Me.grdTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCashFlowTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettlementLeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTran.ResumeLayout(False)
        CType(Me.GcCashProjectionLisiting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCashProjectionLisiting.ResumeLayout(False)
        Me.GcCashProjectionLisiting.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cmbPaymentEntity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelDeal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pTran As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoadAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSettlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblPaymentEntity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPaymentEntity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdCashFlowTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAmountFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqCshID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTransactionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbSettlementLeg As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GcCashProjectionLisiting As DevExpress.XtraEditors.GroupControl

End Class
