<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGENTrnListing
    Inherits DevExpress.XtraEditors.XtraForm

    'FORM overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcRevDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblRevAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRevAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettlementDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnList = New DevExpress.XtraGrid.GridControl()
        Me.gvTrnList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpenses = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.chkCheckAll = New DevExpress.XtraEditors.CheckEdit()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpSearchCriteria = New DevExpress.XtraEditors.GroupControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcRevDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRevDetails.SuspendLayout()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheckAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchCriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcRevDetails)
        Me.PanelControl1.Controls.Add(Me.btnSelect)
        Me.PanelControl1.Controls.Add(Me.btnReverse)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 885)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1835, 136)
        Me.PanelControl1.TabIndex = 1333244
        '
        'gcRevDetails
        '
        Me.gcRevDetails.Controls.Add(Me.lblRevAccDate)
        Me.gcRevDetails.Controls.Add(Me.dtpRevAccDate)
        Me.gcRevDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRevDetails.Location = New System.Drawing.Point(3, 3)
        Me.gcRevDetails.Margin = New System.Windows.Forms.Padding(6)
        Me.gcRevDetails.Name = "gcRevDetails"
        Me.gcRevDetails.Size = New System.Drawing.Size(1449, 130)
        Me.gcRevDetails.TabIndex = 167
        Me.gcRevDetails.Text = "gcRevDetails"
        '
        'lblRevAccDate
        '
        Me.lblRevAccDate.Location = New System.Drawing.Point(40, 67)
        Me.lblRevAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblRevAccDate.Name = "lblRevAccDate"
        Me.lblRevAccDate.Size = New System.Drawing.Size(132, 25)
        Me.lblRevAccDate.TabIndex = 81
        Me.lblRevAccDate.Text = "lblRevAccDate"
        '
        'dtpRevAccDate
        '
        Me.dtpRevAccDate.EditValue = Nothing
        Me.dtpRevAccDate.Location = New System.Drawing.Point(240, 60)
        Me.dtpRevAccDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpRevAccDate.Name = "dtpRevAccDate"
        Me.dtpRevAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRevAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevAccDate.Size = New System.Drawing.Size(300, 40)
        Me.dtpRevAccDate.TabIndex = 6
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.ImageOptions.Image = My.Resources.Resources.OK
        Me.btnSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSelect.Location = New System.Drawing.Point(1452, 3)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(190, 130)
        Me.btnSelect.TabIndex = 8
        Me.btnSelect.Text = "btnSelect"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(1642, 3)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(6)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(190, 130)
        Me.btnReverse.TabIndex = 7
        Me.btnReverse.Text = "btnReverse"
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.MinWidth = 40
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.OptionsColumn.AllowEdit = False
        Me.gccUFV.OptionsColumn.ReadOnly = True
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 4
        Me.gccUFV.Width = 150
        '
        'gccCP
        '
        Me.gccCP.Caption = "gccCP"
        Me.gccCP.FieldName = "qCPCode"
        Me.gccCP.MinWidth = 40
        Me.gccCP.Name = "gccCP"
        Me.gccCP.OptionsColumn.AllowEdit = False
        Me.gccCP.OptionsColumn.ReadOnly = True
        Me.gccCP.Visible = True
        Me.gccCP.VisibleIndex = 3
        Me.gccCP.Width = 150
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 40
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.ReadOnly = True
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 8
        Me.gccTradeDate.Width = 150
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 40
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.OptionsColumn.ReadOnly = True
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 9
        Me.gccAccDate.Width = 150
        '
        'gccSettlementDate
        '
        Me.gccSettlementDate.Caption = "gccSettlementDate"
        Me.gccSettlementDate.FieldName = "PayDate"
        Me.gccSettlementDate.MinWidth = 40
        Me.gccSettlementDate.Name = "gccSettlementDate"
        Me.gccSettlementDate.OptionsColumn.AllowEdit = False
        Me.gccSettlementDate.OptionsColumn.ReadOnly = True
        Me.gccSettlementDate.Visible = True
        Me.gccSettlementDate.VisibleIndex = 10
        Me.gccSettlementDate.Width = 150
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 40
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 11
        Me.gccMaturityDate.Width = 150
        '
        'gccYield
        '
        Me.gccYield.Caption = "Yield"
        Me.gccYield.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYield.FieldName = "TranYTM"
        Me.gccYield.MinWidth = 40
        Me.gccYield.Name = "gccYield"
        Me.gccYield.OptionsColumn.AllowEdit = False
        Me.gccYield.OptionsColumn.ReadOnly = True
        Me.gccYield.Visible = True
        Me.gccYield.VisibleIndex = 15
        Me.gccYield.Width = 150
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "gccEventID"
        Me.gccEventID.FieldName = "qEventTrxID"
        Me.gccEventID.MinWidth = 40
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.OptionsColumn.AllowEdit = False
        Me.gccEventID.OptionsColumn.ReadOnly = True
        Me.gccEventID.Visible = True
        Me.gccEventID.VisibleIndex = 17
        Me.gccEventID.Width = 150
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "gccGrossProceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "SCGrossProceed"
        Me.gccGrossProceed.MinWidth = 40
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.OptionsColumn.AllowEdit = False
        Me.gccGrossProceed.OptionsColumn.ReadOnly = True
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 5
        Me.gccGrossProceed.Width = 150
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 40
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.OptionsColumn.ReadOnly = True
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 18
        Me.gccRemarks.Width = 150
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "Tran. Code"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 40
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.OptionsColumn.ReadOnly = True
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 4
        Me.gccTrnCode.Width = 150
        '
        'gccTranPrice
        '
        Me.gccTranPrice.Caption = "gccTranPrice"
        Me.gccTranPrice.FieldName = "TranPrice"
        Me.gccTranPrice.MinWidth = 40
        Me.gccTranPrice.Name = "gccTranPrice"
        Me.gccTranPrice.OptionsColumn.AllowEdit = False
        Me.gccTranPrice.OptionsColumn.ReadOnly = True
        Me.gccTranPrice.Visible = True
        Me.gccTranPrice.VisibleIndex = 14
        Me.gccTranPrice.Width = 150
        '
        'gccExchgRateSF
        '
        Me.gccExchgRateSF.Caption = "Exchange Rate"
        Me.gccExchgRateSF.FieldName = "ExchgRateSF"
        Me.gccExchgRateSF.MinWidth = 40
        Me.gccExchgRateSF.Name = "gccExchgRateSF"
        Me.gccExchgRateSF.OptionsColumn.AllowEdit = False
        Me.gccExchgRateSF.OptionsColumn.ReadOnly = True
        Me.gccExchgRateSF.Visible = True
        Me.gccExchgRateSF.VisibleIndex = 16
        Me.gccExchgRateSF.Width = 150
        '
        'gcTrnList
        '
        Me.gcTrnList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTrnList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.gcTrnList.Location = New System.Drawing.Point(0, 263)
        Me.gcTrnList.MainView = Me.gvTrnList
        Me.gcTrnList.Margin = New System.Windows.Forms.Padding(6)
        Me.gcTrnList.Name = "gcTrnList"
        Me.gcTrnList.Size = New System.Drawing.Size(1835, 622)
        Me.gcTrnList.TabIndex = 5
        Me.gcTrnList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTrnList})
        '
        'gvTrnList
        '
        Me.gvTrnList.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvTrnList.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvTrnList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccFundCode, Me.gccStockCode, Me.gccCP, Me.gccTrnCode, Me.gccUFV, Me.gccGrossProceed, Me.gccExpenses, Me.gccNetProceed, Me.gccTradeDate, Me.gccAccDate, Me.gccSettlementDate, Me.gccMaturityDate, Me.gccLCD, Me.gccNCD, Me.gccTranPrice, Me.gccYield, Me.gccExchgRateSF, Me.gccEventID, Me.gccRemarks})
        Me.gvTrnList.DetailHeight = 673
        Me.gvTrnList.FixedLineWidth = 4
        Me.gvTrnList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvTrnList.GridControl = Me.gcTrnList
        Me.gvTrnList.Name = "gvTrnList"
        Me.gvTrnList.OptionsView.ColumnAutoWidth = False
        Me.gvTrnList.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTrnList.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 40
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 150
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 40
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 1
        Me.gccFundCode.Width = 150
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 40
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 2
        Me.gccStockCode.Width = 150
        '
        'gccExpenses
        '
        Me.gccExpenses.Caption = "gccExpenses"
        Me.gccExpenses.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExpenses.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExpenses.FieldName = "OtherFee"
        Me.gccExpenses.MinWidth = 40
        Me.gccExpenses.Name = "gccExpenses"
        Me.gccExpenses.OptionsColumn.AllowEdit = False
        Me.gccExpenses.OptionsColumn.ReadOnly = True
        Me.gccExpenses.Visible = True
        Me.gccExpenses.VisibleIndex = 6
        Me.gccExpenses.Width = 150
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "gccNetProceed"
        Me.gccNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetProceed.FieldName = "SCNetProceed"
        Me.gccNetProceed.MinWidth = 40
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.OptionsColumn.AllowEdit = False
        Me.gccNetProceed.OptionsColumn.ReadOnly = True
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 7
        Me.gccNetProceed.Width = 150
        '
        'gccLCD
        '
        Me.gccLCD.Caption = "gccLCD"
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.MinWidth = 40
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 12
        Me.gccLCD.Width = 150
        '
        'gccNCD
        '
        Me.gccNCD.Caption = "gccNCD"
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.MinWidth = 40
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 13
        Me.gccNCD.Width = 150
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblStockCode)
        Me.PanelControl2.Controls.Add(Me.cmbStockCode)
        Me.PanelControl2.Controls.Add(Me.chkCheckAll)
        Me.PanelControl2.Controls.Add(Me.lblInstruction)
        Me.PanelControl2.Controls.Add(Me.btnSearch)
        Me.PanelControl2.Controls.Add(Me.dtpTradeDate)
        Me.PanelControl2.Controls.Add(Me.lblTradeDate)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblFundCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(3, 45)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1829, 215)
        Me.PanelControl2.TabIndex = 94
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(40, 113)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(111, 25)
        Me.lblStockCode.TabIndex = 1333242
        Me.lblStockCode.Text = "Stock Code:"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(240, 106)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 700
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(300, 40)
        Me.cmbStockCode.TabIndex = 3
        '
        'chkCheckAll
        '
        Me.chkCheckAll.Location = New System.Drawing.Point(38, 166)
        Me.chkCheckAll.Margin = New System.Windows.Forms.Padding(6)
        Me.chkCheckAll.Name = "chkCheckAll"
        Me.chkCheckAll.Properties.Caption = "chkCheckAll"
        Me.chkCheckAll.Size = New System.Drawing.Size(404, 36)
        Me.chkCheckAll.TabIndex = 1333240
        '
        'lblInstruction
        '
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblInstruction.Appearance.Options.UseFont = True
        Me.lblInstruction.Location = New System.Drawing.Point(43, 171)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(6)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(127, 27)
        Me.lblInstruction.TabIndex = 96
        Me.lblInstruction.Text = "lblInstruction"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(646, 6)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(188, 115)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "btnSearch"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(240, 15)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(6)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(300, 40)
        Me.dtpTradeDate.TabIndex = 1
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(40, 21)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(6)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(119, 25)
        Me.lblTradeDate.TabIndex = 60
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(240, 62)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 700
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(300, 40)
        Me.cmbFundCode.TabIndex = 2
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(40, 67)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(116, 25)
        Me.lblFundCode.TabIndex = 2
        Me.lblFundCode.Text = "lblFundCode"
        '
        'grpSearchCriteria
        '
        Me.grpSearchCriteria.Controls.Add(Me.PanelControl2)
        Me.grpSearchCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSearchCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpSearchCriteria.Margin = New System.Windows.Forms.Padding(6)
        Me.grpSearchCriteria.Name = "grpSearchCriteria"
        Me.grpSearchCriteria.Size = New System.Drawing.Size(1835, 263)
        Me.grpSearchCriteria.TabIndex = 1333243
        Me.grpSearchCriteria.Text = "grpSearchCriteria"
        '
        'FormGENTrnListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1835, 1021)
        Me.Controls.Add(Me.gcTrnList)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpSearchCriteria)
        Me.Name = "FormGENTrnListing"
        Me.Text = "FormGENTrnListing"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcRevDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRevDetails.ResumeLayout(False)
        Me.gcRevDetails.PerformLayout()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheckAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchCriteria.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcRevDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRevAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRevAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettlementDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTrnList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkCheckAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpSearchCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gccExpenses As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
End Class
