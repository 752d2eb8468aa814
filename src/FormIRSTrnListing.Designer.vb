<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIRSTrnListing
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.gcIRSTrn = New DevExpress.XtraGrid.GridControl()
        Me.gvIRSTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterBuyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCummFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFloatRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLFloatRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSwapRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelAction = New System.Windows.Forms.Panel()
        Me.PanelReversal = New DevExpress.XtraEditors.PanelControl()
        Me.gcRevDetails = New DevExpress.XtraEditors.GroupControl()
        Me.chkReverseAll = New System.Windows.Forms.CheckBox()
        Me.lblRevDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblRevAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRevDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpRevAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gccFSTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFSRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDerType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSwapPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIRSTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIRSTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAction.SuspendLayout()
        CType(Me.PanelReversal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReversal.SuspendLayout()
        CType(Me.gcRevDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRevDetails.SuspendLayout()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.OptionsColumn.AllowEdit = False
        Me.gccUFV.OptionsColumn.ReadOnly = True
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 10
        '
        'gccNetProceed
        '
        Me.gccNetProceed.Caption = "gccNetProceed"
        Me.gccNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetProceed.FieldName = "SCNetProceed"
        Me.gccNetProceed.Name = "gccNetProceed"
        Me.gccNetProceed.OptionsColumn.AllowEdit = False
        Me.gccNetProceed.OptionsColumn.ReadOnly = True
        Me.gccNetProceed.Visible = True
        Me.gccNetProceed.VisibleIndex = 14
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(21, 35)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 61
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(119, 32)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, SuperToolTip2)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(21, 11)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 70
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(119, 8)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpTradeDate.TabIndex = 0
        '
        'gcIRSTrn
        '
        Me.gcIRSTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRSTrn.Location = New System.Drawing.Point(0, 115)
        Me.gcIRSTrn.MainView = Me.gvIRSTrn
        Me.gcIRSTrn.Name = "gcIRSTrn"
        Me.gcIRSTrn.Size = New System.Drawing.Size(1063, 339)
        Me.gcIRSTrn.TabIndex = 61
        Me.gcIRSTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvIRSTrn})
        '
        'gvIRSTrn
        '
        Me.gvIRSTrn.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvIRSTrn.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvIRSTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccMasterBuyID, Me.gccEventID, Me.gccFundCode, Me.gccStockCode, Me.gccTrnCode, Me.gccTradeDate, Me.gccLCD, Me.gccNCD, Me.gccMaturityDate, Me.gccUFV, Me.gccCummFV, Me.gccSwapPrincipal, Me.gccSettCurr, Me.gccNetProceed, Me.gccTranProceed, Me.gccFixedRate, Me.gccFloatRate, Me.gccLFloatRate, Me.gccCRate, Me.gccCSwapRate, Me.gccFSTranPrice, Me.gccFSRefPrice, Me.gccDerType, Me.gccRemarks})
        GridFormatRule1.Column = Me.gccUFV
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = 0.0R
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccNetProceed
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccSwapPrincipal
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = 0.0R
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccTranProceed
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = 0.0R
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.gvIRSTrn.FormatRules.Add(GridFormatRule1)
        Me.gvIRSTrn.FormatRules.Add(GridFormatRule2)
        Me.gvIRSTrn.FormatRules.Add(GridFormatRule3)
        Me.gvIRSTrn.FormatRules.Add(GridFormatRule4)
        Me.gvIRSTrn.GridControl = Me.gcIRSTrn
        Me.gvIRSTrn.Name = "gvIRSTrn"
        Me.gvIRSTrn.OptionsView.ColumnAutoWidth = False
        Me.gvIRSTrn.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        '
        'gccMasterBuyID
        '
        Me.gccMasterBuyID.Caption = "gccMasterBuyID"
        Me.gccMasterBuyID.FieldName = "MasterBuyID"
        Me.gccMasterBuyID.Name = "gccMasterBuyID"
        Me.gccMasterBuyID.OptionsColumn.AllowEdit = False
        Me.gccMasterBuyID.OptionsColumn.ReadOnly = True
        Me.gccMasterBuyID.Visible = True
        Me.gccMasterBuyID.VisibleIndex = 1
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "gccEventID"
        Me.gccEventID.FieldName = "qEventTrxID"
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.OptionsColumn.AllowEdit = False
        Me.gccEventID.OptionsColumn.ReadOnly = True
        Me.gccEventID.Visible = True
        Me.gccEventID.VisibleIndex = 2
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 3
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 4
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "gccTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.OptionsColumn.ReadOnly = True
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 5
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.ReadOnly = True
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 6
        '
        'gccLCD
        '
        Me.gccLCD.Caption = "gccLCD"
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.OptionsColumn.AllowEdit = False
        Me.gccLCD.OptionsColumn.ReadOnly = True
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 7
        '
        'gccNCD
        '
        Me.gccNCD.Caption = "gccNCD"
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.OptionsColumn.AllowEdit = False
        Me.gccNCD.OptionsColumn.ReadOnly = True
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 8
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 9
        '
        'gccCummFV
        '
        Me.gccCummFV.Caption = "gccCummFV"
        Me.gccCummFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCummFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCummFV.FieldName = "CummFV"
        Me.gccCummFV.Name = "gccCummFV"
        Me.gccCummFV.OptionsColumn.AllowEdit = False
        Me.gccCummFV.OptionsColumn.ReadOnly = True
        Me.gccCummFV.Visible = True
        Me.gccCummFV.VisibleIndex = 11
        '
        'gccSettCurr
        '
        Me.gccSettCurr.Caption = "gccSettCurr"
        Me.gccSettCurr.FieldName = "SettCurrency"
        Me.gccSettCurr.Name = "gccSettCurr"
        Me.gccSettCurr.OptionsColumn.AllowEdit = False
        Me.gccSettCurr.OptionsColumn.ReadOnly = True
        Me.gccSettCurr.Visible = True
        Me.gccSettCurr.VisibleIndex = 13
        '
        'gccTranProceed
        '
        Me.gccTranProceed.Caption = "gccTranProceed"
        Me.gccTranProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTranProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranProceed.FieldName = "TranBuyCapital"
        Me.gccTranProceed.Name = "gccTranProceed"
        Me.gccTranProceed.OptionsColumn.AllowEdit = False
        Me.gccTranProceed.OptionsColumn.ReadOnly = True
        Me.gccTranProceed.Visible = True
        Me.gccTranProceed.VisibleIndex = 15
        '
        'gccFixedRate
        '
        Me.gccFixedRate.Caption = "gccFixedRate"
        Me.gccFixedRate.DisplayFormat.FormatString = "p2"
        Me.gccFixedRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFixedRate.FieldName = "FixedRate"
        Me.gccFixedRate.Name = "gccFixedRate"
        Me.gccFixedRate.OptionsColumn.AllowEdit = False
        Me.gccFixedRate.OptionsColumn.ReadOnly = True
        Me.gccFixedRate.Visible = True
        Me.gccFixedRate.VisibleIndex = 16
        '
        'gccFloatRate
        '
        Me.gccFloatRate.Caption = "gccFloatRate"
        Me.gccFloatRate.DisplayFormat.FormatString = "p2"
        Me.gccFloatRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFloatRate.FieldName = "FloatRate"
        Me.gccFloatRate.Name = "gccFloatRate"
        Me.gccFloatRate.OptionsColumn.AllowEdit = False
        Me.gccFloatRate.OptionsColumn.ReadOnly = True
        Me.gccFloatRate.Visible = True
        Me.gccFloatRate.VisibleIndex = 17
        '
        'gccLFloatRate
        '
        Me.gccLFloatRate.Caption = "gccLFloatRate"
        Me.gccLFloatRate.DisplayFormat.FormatString = "p2"
        Me.gccLFloatRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLFloatRate.FieldName = "TranYTM"
        Me.gccLFloatRate.Name = "gccLFloatRate"
        Me.gccLFloatRate.OptionsColumn.AllowEdit = False
        Me.gccLFloatRate.OptionsColumn.ReadOnly = True
        Me.gccLFloatRate.Visible = True
        Me.gccLFloatRate.VisibleIndex = 18
        '
        'gccCRate
        '
        Me.gccCRate.Caption = "gccCRate"
        Me.gccCRate.DisplayFormat.FormatString = "p2"
        Me.gccCRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCRate.FieldName = "TranPrice"
        Me.gccCRate.Name = "gccCRate"
        Me.gccCRate.OptionsColumn.AllowEdit = False
        Me.gccCRate.OptionsColumn.ReadOnly = True
        Me.gccCRate.Visible = True
        Me.gccCRate.VisibleIndex = 19
        '
        'gccCSwapRate
        '
        Me.gccCSwapRate.Caption = "gccCSwapRate"
        Me.gccCSwapRate.DisplayFormat.FormatString = "p2"
        Me.gccCSwapRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSwapRate.FieldName = "TranYTM"
        Me.gccCSwapRate.Name = "gccCSwapRate"
        Me.gccCSwapRate.OptionsColumn.AllowEdit = False
        Me.gccCSwapRate.OptionsColumn.ReadOnly = True
        Me.gccCSwapRate.Visible = True
        Me.gccCSwapRate.VisibleIndex = 20
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.OptionsColumn.ReadOnly = True
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 24
        '
        'PanelAction
        '
        Me.PanelAction.Controls.Add(Me.PanelReversal)
        Me.PanelAction.Controls.Add(Me.btnSelect)
        Me.PanelAction.Controls.Add(Me.btnReverse)
        Me.PanelAction.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAction.Location = New System.Drawing.Point(0, 454)
        Me.PanelAction.Name = "PanelAction"
        Me.PanelAction.Size = New System.Drawing.Size(1063, 74)
        Me.PanelAction.TabIndex = 62
        '
        'PanelReversal
        '
        Me.PanelReversal.Controls.Add(Me.gcRevDetails)
        Me.PanelReversal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReversal.Location = New System.Drawing.Point(0, 0)
        Me.PanelReversal.Name = "PanelReversal"
        Me.PanelReversal.Size = New System.Drawing.Size(869, 74)
        Me.PanelReversal.TabIndex = 186
        '
        'gcRevDetails
        '
        Me.gcRevDetails.Controls.Add(Me.chkReverseAll)
        Me.gcRevDetails.Controls.Add(Me.lblRevDate)
        Me.gcRevDetails.Controls.Add(Me.lblRevAccDate)
        Me.gcRevDetails.Controls.Add(Me.dtpRevDate)
        Me.gcRevDetails.Controls.Add(Me.dtpRevAccDate)
        Me.gcRevDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRevDetails.Location = New System.Drawing.Point(2, 2)
        Me.gcRevDetails.Name = "gcRevDetails"
        Me.gcRevDetails.Size = New System.Drawing.Size(865, 70)
        Me.gcRevDetails.TabIndex = 185
        Me.gcRevDetails.Text = "gcRevDetails"
        '
        'chkReverseAll
        '
        Me.chkReverseAll.AutoSize = True
        Me.chkReverseAll.Location = New System.Drawing.Point(27, 48)
        Me.chkReverseAll.Name = "chkReverseAll"
        Me.chkReverseAll.Size = New System.Drawing.Size(93, 17)
        Me.chkReverseAll.TabIndex = 84
        Me.chkReverseAll.Text = "chkReverseAll"
        Me.chkReverseAll.UseVisualStyleBackColor = True
        '
        'lblRevDate
        '
        Me.lblRevDate.Location = New System.Drawing.Point(368, 27)
        Me.lblRevDate.Name = "lblRevDate"
        Me.lblRevDate.Size = New System.Drawing.Size(52, 13)
        Me.lblRevDate.TabIndex = 83
        Me.lblRevDate.Text = "lblRevDate"
        '
        'lblRevAccDate
        '
        Me.lblRevAccDate.Location = New System.Drawing.Point(27, 27)
        Me.lblRevAccDate.Name = "lblRevAccDate"
        Me.lblRevAccDate.Size = New System.Drawing.Size(69, 13)
        Me.lblRevAccDate.TabIndex = 81
        Me.lblRevAccDate.Text = "lblRevAccDate"
        '
        'dtpRevDate
        '
        Me.dtpRevDate.EditValue = Nothing
        Me.dtpRevDate.EnterMoveNextControl = True
        Me.dtpRevDate.Location = New System.Drawing.Point(488, 24)
        Me.dtpRevDate.Name = "dtpRevDate"
        Me.dtpRevDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpRevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpRevDate.TabIndex = 4
        '
        'dtpRevAccDate
        '
        Me.dtpRevAccDate.EditValue = Nothing
        Me.dtpRevAccDate.EnterMoveNextControl = True
        Me.dtpRevAccDate.Location = New System.Drawing.Point(147, 24)
        Me.dtpRevAccDate.Name = "dtpRevAccDate"
        Me.dtpRevAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtpRevAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevAccDate.Size = New System.Drawing.Size(137, 20)
        Me.dtpRevAccDate.TabIndex = 3
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.ImageOptions.Image = My.Resources.Resources.Fendaren_Select
        Me.btnSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSelect.Location = New System.Drawing.Point(869, 0)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(97, 74)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "btnSelect"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = My.Resources.Resources.Fendaren_Reverse
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnReverse.Location = New System.Drawing.Point(966, 0)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(97, 74)
        Me.btnReverse.TabIndex = 6
        Me.btnReverse.Text = "btnReverse"
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LblTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(1063, 53)
        Me.pRsOrderBanner.TabIndex = 63
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(245, 53)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(251, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(139, 19)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "IRS Transaction"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnList.Location = New System.Drawing.Point(966, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(95, 58)
        Me.btnList.TabIndex = 2
        Me.btnList.Text = "btnList"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnList)
        Me.PanelControl1.Controls.Add(Me.lblTradeDate)
        Me.PanelControl1.Controls.Add(Me.lblFundCode)
        Me.PanelControl1.Controls.Add(Me.dtpTradeDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 53)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1063, 62)
        Me.PanelControl1.TabIndex = 64
        '
        'gccFSTranPrice
        '
        Me.gccFSTranPrice.Caption = "gccFSTranPrice"
        Me.gccFSTranPrice.DisplayFormat.FormatString = "n4"
        Me.gccFSTranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFSTranPrice.FieldName = "TranPrice"
        Me.gccFSTranPrice.Name = "gccFSTranPrice"
        Me.gccFSTranPrice.OptionsColumn.AllowEdit = False
        Me.gccFSTranPrice.OptionsColumn.ReadOnly = True
        Me.gccFSTranPrice.Visible = True
        Me.gccFSTranPrice.VisibleIndex = 21
        '
        'gccFSRefPrice
        '
        Me.gccFSRefPrice.Caption = "gccFSRefPrice"
        Me.gccFSRefPrice.DisplayFormat.FormatString = "n4"
        Me.gccFSRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFSRefPrice.FieldName = "fTranRefPrice"
        Me.gccFSRefPrice.Name = "gccFSRefPrice"
        Me.gccFSRefPrice.OptionsColumn.AllowEdit = False
        Me.gccFSRefPrice.OptionsColumn.ReadOnly = True
        Me.gccFSRefPrice.Visible = True
        Me.gccFSRefPrice.VisibleIndex = 22
        '
        'gccDerType
        '
        Me.gccDerType.Caption = "gccDerType"
        Me.gccDerType.FieldName = "DerTypeDesc"
        Me.gccDerType.Name = "gccDerType"
        Me.gccDerType.OptionsColumn.AllowEdit = False
        Me.gccDerType.OptionsColumn.ReadOnly = True
        Me.gccDerType.Visible = True
        Me.gccDerType.VisibleIndex = 23
        '
        'gccSwapPrincipal
        '
        Me.gccSwapPrincipal.Caption = "gccSwapPrincipal"
        Me.gccSwapPrincipal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSwapPrincipal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSwapPrincipal.FieldName = "SecondPrincipal"
        Me.gccSwapPrincipal.Name = "gccSwapPrincipal"
        Me.gccSwapPrincipal.OptionsColumn.AllowEdit = False
        Me.gccSwapPrincipal.OptionsColumn.ReadOnly = True
        Me.gccSwapPrincipal.Visible = True
        Me.gccSwapPrincipal.VisibleIndex = 12
        '
        'FormIRSTrnListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1063, 528)
        Me.Controls.Add(Me.gcIRSTrn)
        Me.Controls.Add(Me.PanelAction)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Name = "FormIRSTrnListing"
        Me.Text = "FormIRSTrnListing"
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcIRSTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIRSTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAction.ResumeLayout(False)
        CType(Me.PanelReversal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReversal.ResumeLayout(False)
        CType(Me.gcRevDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRevDetails.ResumeLayout(False)
        Me.gcRevDetails.PerformLayout()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gcIRSTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIRSTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFixedRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFloatRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterBuyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelAction As System.Windows.Forms.Panel
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pRsOrderBanner As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelReversal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcRevDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRevDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRevAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRevDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpRevAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccCummFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCSwapRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkReverseAll As System.Windows.Forms.CheckBox
    Friend WithEvents gccLFloatRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFSTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFSRefPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDerType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSwapPrincipal As DevExpress.XtraGrid.Columns.GridColumn
End Class
