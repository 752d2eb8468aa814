<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPCashBAListing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPCashBAListing))
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCshTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcCshTrnView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIntRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPaidAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSell = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTrnGain = New DevExpress.XtraEditors.LabelControl()
        Me.txtTrnGain = New DevExpress.XtraEditors.TextEdit()
        Me.lblIntEarned = New DevExpress.XtraEditors.LabelControl()
        Me.txtIntEarned = New DevExpress.XtraEditors.TextEdit()
        Me.lblSellProceed = New DevExpress.XtraEditors.LabelControl()
        Me.txtProceed = New DevExpress.XtraEditors.TextEdit()
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblFI = New DevExpress.XtraEditors.LabelControl()
        Me.calcIntRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.dtAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.GcCashTrnList = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtTrnGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIntEarned.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcCashTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCashTrnList.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 70
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 88
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 56
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 72
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 81
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 115
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.GridControl = Me.gcCshTrn
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 60
        '
        'gcCshTrn
        '
        Me.gcCshTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCshTrn.Location = New System.Drawing.Point(2, 2)
        Me.gcCshTrn.MainView = Me.gcCshTrnView
        Me.gcCshTrn.Name = "gcCshTrn"
        Me.gcCshTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcCshTrn.Size = New System.Drawing.Size(837, 339)
        Me.gcCshTrn.TabIndex = 53
        Me.gcCshTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcCshTrnView, Me.GridView1})
        '
        'gcCshTrnView
        '
        Me.gcCshTrnView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcCshTrnView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcCshTrnView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcCshTrnView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcFundCode, Me.gcStockCode, Me.gcCPCode, Me.gcTradeDate, Me.gcMaturityDate, Me.gcUnitFaceValue, Me.gcIntRate, Me.gcPaidAmount, Me.gcqEventTrxID})
        Me.gcCshTrnView.GridControl = Me.gcCshTrn
        Me.gcCshTrnView.IndicatorWidth = 30
        Me.gcCshTrnView.Name = "gcCshTrnView"
        Me.gcCshTrnView.OptionsCustomization.AllowGroup = False
        Me.gcCshTrnView.OptionsPrint.ExpandAllDetails = True
        Me.gcCshTrnView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcCshTrnView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell
        Me.gcCshTrnView.OptionsView.ShowGroupPanel = False
        Me.gcCshTrnView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "gcFundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Tag = ""
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 0
        Me.gcFundCode.Width = 94
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "gcStockCode"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 1
        Me.gcStockCode.Width = 103
        '
        'gcCPCode
        '
        Me.gcCPCode.Caption = "gcCPCode"
        Me.gcCPCode.FieldName = "qCPCode"
        Me.gcCPCode.Name = "gcCPCode"
        Me.gcCPCode.OptionsColumn.AllowEdit = False
        Me.gcCPCode.Visible = True
        Me.gcCPCode.VisibleIndex = 2
        Me.gcCPCode.Width = 100
        '
        'gcTradeDate
        '
        Me.gcTradeDate.Caption = "gcTradeDate"
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.OptionsColumn.AllowEdit = False
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 3
        Me.gcTradeDate.Width = 85
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.Caption = "gcMaturityDate"
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 4
        Me.gcMaturityDate.Width = 82
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "#,#00.00"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gcUnitFaceValue.OptionsColumn.ReadOnly = True
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 5
        Me.gcUnitFaceValue.Width = 127
        '
        'gcIntRate
        '
        Me.gcIntRate.Caption = "gcIntRate"
        Me.gcIntRate.DisplayFormat.FormatString = "p8"
        Me.gcIntRate.FieldName = "TranYTM"
        Me.gcIntRate.Name = "gcIntRate"
        Me.gcIntRate.OptionsColumn.AllowEdit = False
        Me.gcIntRate.Visible = True
        Me.gcIntRate.VisibleIndex = 6
        Me.gcIntRate.Width = 82
        '
        'gcPaidAmount
        '
        Me.gcPaidAmount.Caption = "gcPaidAmount"
        Me.gcPaidAmount.DisplayFormat.FormatString = "#,#00.00"
        Me.gcPaidAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcPaidAmount.FieldName = "TranBuyCapital"
        Me.gcPaidAmount.Name = "gcPaidAmount"
        Me.gcPaidAmount.OptionsColumn.AllowEdit = False
        Me.gcPaidAmount.OptionsColumn.ReadOnly = True
        Me.gcPaidAmount.Visible = True
        Me.gcPaidAmount.VisibleIndex = 7
        Me.gcPaidAmount.Width = 120
        '
        'gcqEventTrxID
        '
        Me.gcqEventTrxID.Caption = "gcqEventTrxID"
        Me.gcqEventTrxID.FieldName = "qEventTrxID"
        Me.gcqEventTrxID.Name = "gcqEventTrxID"
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcCshTrn)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 78)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(841, 343)
        Me.PanelControl3.TabIndex = 77
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(99, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 65)
        Me.btnCancel.TabIndex = 74
        Me.btnCancel.Text = "btnCancel"
        '
        'btnSell
        '
        Me.btnSell.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSell.ImageOptions.Image = CType(resources.GetObject("btnSell.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSell.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSell.Location = New System.Drawing.Point(10, 1)
        Me.btnSell.Name = "btnSell"
        Me.btnSell.Size = New System.Drawing.Size(89, 65)
        Me.btnSell.TabIndex = 73
        Me.btnSell.Text = "btnSell"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Controls.Add(Me.btnSell)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(625, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(214, 130)
        Me.PanelControl2.TabIndex = 73
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblTrnGain)
        Me.PanelControl1.Controls.Add(Me.txtTrnGain)
        Me.PanelControl1.Controls.Add(Me.lblIntEarned)
        Me.PanelControl1.Controls.Add(Me.txtIntEarned)
        Me.PanelControl1.Controls.Add(Me.lblSellProceed)
        Me.PanelControl1.Controls.Add(Me.txtProceed)
        Me.PanelControl1.Controls.Add(Me.dtValueDate)
        Me.PanelControl1.Controls.Add(Me.lblValueDate)
        Me.PanelControl1.Controls.Add(Me.CmbFI)
        Me.PanelControl1.Controls.Add(Me.lblFI)
        Me.PanelControl1.Controls.Add(Me.calcIntRate)
        Me.PanelControl1.Controls.Add(Me.lblRate)
        Me.PanelControl1.Controls.Add(Me.dtAccDate)
        Me.PanelControl1.Controls.Add(Me.lblAccDate)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 421)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(841, 134)
        Me.PanelControl1.TabIndex = 76
        '
        'lblTrnGain
        '
        Me.lblTrnGain.Location = New System.Drawing.Point(309, 99)
        Me.lblTrnGain.Name = "lblTrnGain"
        Me.lblTrnGain.Size = New System.Drawing.Size(47, 13)
        Me.lblTrnGain.TabIndex = 88
        Me.lblTrnGain.Tag = " "
        Me.lblTrnGain.Text = "lblTrnGain"
        '
        'txtTrnGain
        '
        Me.txtTrnGain.Location = New System.Drawing.Point(376, 97)
        Me.txtTrnGain.Name = "txtTrnGain"
        Me.txtTrnGain.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTrnGain.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrnGain.Properties.Mask.EditMask = "n2"
        Me.txtTrnGain.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTrnGain.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTrnGain.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem13.Text = "Placement Amount"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please Enter Placement Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.txtTrnGain.SuperTip = SuperToolTip13
        Me.txtTrnGain.TabIndex = 87
        '
        'lblIntEarned
        '
        Me.lblIntEarned.Location = New System.Drawing.Point(309, 73)
        Me.lblIntEarned.Name = "lblIntEarned"
        Me.lblIntEarned.Size = New System.Drawing.Size(58, 13)
        Me.lblIntEarned.TabIndex = 86
        Me.lblIntEarned.Tag = " "
        Me.lblIntEarned.Text = "lblIntEarned"
        '
        'txtIntEarned
        '
        Me.txtIntEarned.Location = New System.Drawing.Point(376, 71)
        Me.txtIntEarned.Name = "txtIntEarned"
        Me.txtIntEarned.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtIntEarned.Properties.Appearance.Options.UseBackColor = True
        Me.txtIntEarned.Properties.Mask.EditMask = "n2"
        Me.txtIntEarned.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtIntEarned.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtIntEarned.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem14.Text = "Placement Amount"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Please Enter Placement Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.txtIntEarned.SuperTip = SuperToolTip14
        Me.txtIntEarned.TabIndex = 85
        '
        'lblSellProceed
        '
        Me.lblSellProceed.Location = New System.Drawing.Point(9, 69)
        Me.lblSellProceed.Name = "lblSellProceed"
        Me.lblSellProceed.Size = New System.Drawing.Size(65, 13)
        Me.lblSellProceed.TabIndex = 84
        Me.lblSellProceed.Tag = " "
        Me.lblSellProceed.Text = "lblSellProceed"
        '
        'txtProceed
        '
        Me.txtProceed.Location = New System.Drawing.Point(121, 66)
        Me.txtProceed.Name = "txtProceed"
        Me.txtProceed.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtProceed.Properties.Mask.EditMask = "n2"
        Me.txtProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtProceed.Size = New System.Drawing.Size(150, 20)
        Me.txtProceed.TabIndex = 83
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(376, 45)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(150, 20)
        Me.dtValueDate.TabIndex = 81
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(309, 46)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 82
        Me.lblValueDate.Text = "lblValueDate"
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(121, 43)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem15.Text = "Financial Institution"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Click to view Financial Institution."
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Zoom, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 350
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem16.Text = "Financial Institution"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Please Key In and Press ""Enter"""
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.CmbFI.SuperTip = SuperToolTip16
        Me.CmbFI.TabIndex = 80
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(11, 46)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 79
        Me.lblFI.Text = "lblFI"
        '
        'calcIntRate
        '
        Me.calcIntRate.Location = New System.Drawing.Point(121, 19)
        Me.calcIntRate.Name = "calcIntRate"
        Me.calcIntRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcIntRate.Properties.Mask.EditMask = "f8"
        Me.calcIntRate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem17.Text = "Interest Rate"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Enter Interest Rate of this Placement. Please key in as 3.12345% format. I" &
    "t will auto convert it to a valid amount."
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.calcIntRate.SuperTip = SuperToolTip17
        Me.calcIntRate.TabIndex = 78
        '
        'lblRate
        '
        Me.lblRate.Location = New System.Drawing.Point(11, 22)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(33, 13)
        Me.lblRate.TabIndex = 77
        Me.lblRate.Text = "lblRate"
        '
        'dtAccDate
        '
        Me.dtAccDate.EditValue = Nothing
        Me.dtAccDate.Location = New System.Drawing.Point(376, 19)
        Me.dtAccDate.Name = "dtAccDate"
        Me.dtAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAccDate.Size = New System.Drawing.Size(150, 20)
        Me.dtAccDate.TabIndex = 74
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(309, 22)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(49, 13)
        Me.lblAccDate.TabIndex = 75
        Me.lblAccDate.Text = "lblSellDate"
        '
        'btnList
        '
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = CType(resources.GetObject("btnList.ImageOptions.Image"), System.Drawing.Image)
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnList.Location = New System.Drawing.Point(750, 23)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(89, 53)
        Me.btnList.TabIndex = 65
        Me.btnList.Text = "btnList"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(79, 51)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem18.Text = "Fund Code"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Zoom, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 60
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(79, 25)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.dtTradeDate.TabIndex = 61
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(11, 26)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 62
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(11, 52)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 59
        Me.lblFund.Text = "lblFund"
        '
        'GcCashTrnList
        '
        Me.GcCashTrnList.Controls.Add(Me.btnList)
        Me.GcCashTrnList.Controls.Add(Me.cmbFundCode)
        Me.GcCashTrnList.Controls.Add(Me.dtTradeDate)
        Me.GcCashTrnList.Controls.Add(Me.lblTradeDate)
        Me.GcCashTrnList.Controls.Add(Me.lblFund)
        Me.GcCashTrnList.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcCashTrnList.Location = New System.Drawing.Point(0, 0)
        Me.GcCashTrnList.Name = "GcCashTrnList"
        Me.GcCashTrnList.Size = New System.Drawing.Size(841, 78)
        Me.GcCashTrnList.TabIndex = 75
        Me.GcCashTrnList.Text = "GcCashTrnList"
        '
        'FormRPCashBAListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(841, 555)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GcCashTrnList)
        Me.Name = "FormRPCashBAListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRPCashBAListing"
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtTrnGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIntEarned.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcCashTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCashTrnList.ResumeLayout(False)
        Me.GcCashTrnList.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCshTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCshTrnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcIntRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSell As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GcCashTrnList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcIntRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gcPaidAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTrnGain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTrnGain As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIntEarned As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIntEarned As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSellProceed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProceed As DevExpress.XtraEditors.TextEdit
End Class
