Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid

Partial Class UcRPCurrencyForward
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GvVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCcyFwd = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvPCM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbRepresentative = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcFaceValue = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GvSettledAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcSettledAmt = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GvProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvClientRegion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvClientType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInstructionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCurOrdID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvClientRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcFwdPointClient = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GvCloseRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GvSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GvFixingDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GvCurrencyPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCurrencyPair = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvHedgeCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSettledCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCounterParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCounterParty = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvForwardPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvHoldingLeft = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvValCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRefNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riCurrencyPair = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTrnCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblTrnCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblFwdFV = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalRow = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalRow = New DevExpress.XtraEditors.TextEdit()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.lblText = New DevExpress.XtraEditors.LabelControl()
        Me.btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpUploadErrorList = New DevExpress.XtraEditors.GroupControl()
        Me.ListBoxExcelUpload = New DevExpress.XtraEditors.ListBoxControl()
        Me.gcRelatedInfo = New DevExpress.XtraEditors.GroupControl()
        Me.pcRelatedInfo = New DevExpress.XtraEditors.PanelControl()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.chkValCode = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblRefNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtHedgeTagKey = New DevExpress.XtraEditors.TextEdit()
        Me.lblHedgeTagKey = New DevExpress.XtraEditors.LabelControl()
        Me.pcTreasuryDealer = New DevExpress.XtraEditors.PanelControl()
        Me.txtTreasuryDealer = New DevExpress.XtraEditors.TextEdit()
        Me.lblTreasuryDealer = New DevExpress.XtraEditors.LabelControl()
        Me.txtGroupID = New DevExpress.XtraEditors.TextEdit()
        Me.lblDealNo = New DevExpress.XtraEditors.LabelControl()
        Me.txtDealer = New DevExpress.XtraEditors.TextEdit()
        Me.lblDealer = New DevExpress.XtraEditors.LabelControl()
        Me.lblValCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtCshCP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurr = New DevExpress.XtraEditors.TextEdit()
        Me.txtCurr1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCurr2 = New DevExpress.XtraEditors.TextEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gcOrderInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblBuySell = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBuySell = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFixingDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFixingDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.pcSettledAmt = New DevExpress.XtraEditors.PanelControl()
        Me.lblSettledAmt = New DevExpress.XtraEditors.LabelControl()
        Me.CalcSettleAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.pcFwdPt = New DevExpress.XtraEditors.PanelControl()
        Me.lblFwdPointBnk = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFwdPointBnk = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbSettledCurr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.gcReferencePrice = New DevExpress.XtraEditors.GroupControl()
        Me.pcListWSPrice = New DevExpress.XtraEditors.PanelControl()
        Me.lblListWSPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcListWSPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.pcListRefPrice = New DevExpress.XtraEditors.PanelControl()
        Me.chkDeliverFXFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.lblCloseRefPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblListRefPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCloseRefPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcListRefPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalFV = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrPair = New FendarenControls.FendarenLookUpEdit()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.pcExRate = New DevExpress.XtraEditors.PanelControl()
        Me.CalcExRateBnk = New DevExpress.XtraEditors.CalcEdit()
        Me.lblExRateBnk = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettledCurr = New DevExpress.XtraEditors.LabelControl()
        Me.lblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.cmbHedgeCurr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CalcTotalAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.dtpSpotDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblHedgeCurr = New DevExpress.XtraEditors.LabelControl()
        Me.dvpFwd = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFwdWS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFwdClose = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpFwdWSClose = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GcCcyFwd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCcyFwd.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFaceValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSettledAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFwdPointClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riCurrencyPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpUploadErrorList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUploadErrorList.SuspendLayout()
        CType(Me.ListBoxExcelUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcRelatedInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRelatedInfo.SuspendLayout()
        CType(Me.pcRelatedInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcRelatedInfo.SuspendLayout()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.chkValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHedgeTagKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTreasuryDealer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcTreasuryDealer.SuspendLayout()
        CType(Me.txtTreasuryDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDealer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtCshCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOrderInfo.SuspendLayout()
        CType(Me.cmbBuySell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFixingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFixingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcSettledAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcSettledAmt.SuspendLayout()
        CType(Me.CalcSettleAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcFwdPt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcFwdPt.SuspendLayout()
        CType(Me.CalcFwdPointBnk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettledCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcReferencePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcReferencePrice.SuspendLayout()
        CType(Me.pcListWSPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcListWSPrice.SuspendLayout()
        CType(Me.CalcListWSPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcListRefPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcListRefPrice.SuspendLayout()
        CType(Me.chkDeliverFXFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCloseRefPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcListRefPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcExRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcExRate.SuspendLayout()
        CType(Me.CalcExRateBnk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHedgeCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcTotalAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFwd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFwdWS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFwdClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFwdWSClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvVeto
        '
        Me.GvVeto.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvVeto.AppearanceHeader.Options.UseFont = True
        Me.GvVeto.Caption = "GvVeto"
        Me.GvVeto.FieldName = "Veto"
        Me.GvVeto.MinWidth = 17
        Me.GvVeto.Name = "GvVeto"
        Me.GvVeto.OptionsColumn.AllowEdit = False
        Me.GvVeto.OptionsColumn.ReadOnly = True
        Me.GvVeto.Width = 64
        '
        'GvVetoErr
        '
        Me.GvVetoErr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvVetoErr.AppearanceHeader.Options.UseFont = True
        Me.GvVetoErr.Caption = "GvVetoErr"
        Me.GvVetoErr.FieldName = "VetoErr"
        Me.GvVetoErr.MinWidth = 17
        Me.GvVetoErr.Name = "GvVetoErr"
        Me.GvVetoErr.OptionsColumn.AllowEdit = False
        Me.GvVetoErr.OptionsColumn.ReadOnly = True
        Me.GvVetoErr.Visible = True
        Me.GvVetoErr.VisibleIndex = 21
        Me.GvVetoErr.Width = 64
        '
        'GcCcyFwd
        '
        Me.GcCcyFwd.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCcyFwd.AppearanceCaption.Options.UseFont = True
        Me.GcCcyFwd.Controls.Add(Me.XtraScrollableControl1)
        Me.GcCcyFwd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCcyFwd.Location = New System.Drawing.Point(0, 0)
        Me.GcCcyFwd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GcCcyFwd.Name = "GcCcyFwd"
        Me.GcCcyFwd.Size = New System.Drawing.Size(1316, 726)
        Me.GcCcyFwd.TabIndex = 0
        Me.GcCcyFwd.Text = "GcCcyFwd"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.GridControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl5)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 23)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1312, 701)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Location = New System.Drawing.Point(0, 329)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cmbRepresentative, Me.cmbFundCode, Me.CalcFaceValue, Me.CalcFwdPointClient, Me.CalcSettledAmt, Me.cmbCounterParty, Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3, Me.cmbCurrencyPair, Me.riCurrencyPair, Me.RepositoryItemDateEdit4})
        Me.GridControl1.Size = New System.Drawing.Size(1312, 372)
        Me.GridControl1.TabIndex = 14
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvPCM, Me.GvFund, Me.GvFaceValue, Me.GvSettledAmt, Me.GvProfit, Me.GvRemarks, Me.GvClientRegion, Me.GvClientType, Me.GvInstructionID, Me.GvGrpID, Me.GvCurOrdID, Me.GvClientRefPrice, Me.GvCloseRefPrice, Me.GvMasterID, Me.GvTrnCode, Me.GvTradeDate, Me.GvSettleDate, Me.GvMaturityDate, Me.GvFixingDate, Me.GvCurrencyPair, Me.GvHedgeCurr, Me.GvSettledCurr, Me.GvStockCode, Me.GvCounterParty, Me.GvForwardPrice, Me.GvHoldingLeft, Me.GvVeto, Me.GvVetoErr, Me.GvValCode, Me.GvRefNo})
        Me.GridView1.DetailHeight = 284
        Me.GridView1.FixedLineWidth = 3
        GridFormatRule1.Column = Me.GvVeto
        GridFormatRule1.ColumnApplyTo = Me.GvVetoErr
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Black
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press Insert button to insert new row"
        Me.GridView1.OptionsBehavior.ImmediateUpdateRowPosition = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 400
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvPCM
        '
        Me.GvPCM.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvPCM.AppearanceCell.Options.UseBackColor = True
        Me.GvPCM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPCM.AppearanceHeader.Options.UseFont = True
        Me.GvPCM.Caption = "GvPCM"
        Me.GvPCM.ColumnEdit = Me.cmbRepresentative
        Me.GvPCM.FieldName = "qRepresentativeID"
        Me.GvPCM.MinWidth = 86
        Me.GvPCM.Name = "GvPCM"
        Me.GvPCM.Visible = True
        Me.GvPCM.VisibleIndex = 0
        Me.GvPCM.Width = 86
        '
        'cmbRepresentative
        '
        Me.cmbRepresentative.AutoHeight = False
        Me.cmbRepresentative.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbRepresentative.Name = "cmbRepresentative"
        Me.cmbRepresentative.NullText = ""
        '
        'GvFund
        '
        Me.GvFund.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFund.AppearanceCell.Options.UseBackColor = True
        Me.GvFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFund.AppearanceHeader.Options.UseFont = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.ColumnEdit = Me.cmbFundCode
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 86
        Me.GvFund.Name = "GvFund"
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 10
        Me.GvFund.Width = 86
        '
        'cmbFundCode
        '
        Me.cmbFundCode.AutoHeight = False
        Me.cmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.NullText = ""
        '
        'GvFaceValue
        '
        Me.GvFaceValue.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFaceValue.AppearanceCell.Options.UseBackColor = True
        Me.GvFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFaceValue.AppearanceHeader.Options.UseFont = True
        Me.GvFaceValue.Caption = "GvFaceValue"
        Me.GvFaceValue.ColumnEdit = Me.CalcFaceValue
        Me.GvFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvFaceValue.FieldName = "DEV_FaceValue"
        Me.GvFaceValue.MinWidth = 103
        Me.GvFaceValue.Name = "GvFaceValue"
        Me.GvFaceValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "DEV_FaceValue", "Total={0:n}")})
        Me.GvFaceValue.Visible = True
        Me.GvFaceValue.VisibleIndex = 13
        Me.GvFaceValue.Width = 103
        '
        'CalcFaceValue
        '
        Me.CalcFaceValue.AutoHeight = False
        Me.CalcFaceValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcFaceValue.Name = "CalcFaceValue"
        '
        'GvSettledAmt
        '
        Me.GvSettledAmt.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSettledAmt.AppearanceHeader.Options.UseFont = True
        Me.GvSettledAmt.Caption = "GvSettledAmt"
        Me.GvSettledAmt.ColumnEdit = Me.CalcSettledAmt
        Me.GvSettledAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvSettledAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvSettledAmt.FieldName = "SettledAmt"
        Me.GvSettledAmt.MinWidth = 103
        Me.GvSettledAmt.Name = "GvSettledAmt"
        Me.GvSettledAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SettledAmt", "Total = {0:n}")})
        Me.GvSettledAmt.Visible = True
        Me.GvSettledAmt.VisibleIndex = 14
        Me.GvSettledAmt.Width = 103
        '
        'CalcSettledAmt
        '
        Me.CalcSettledAmt.AutoHeight = False
        Me.CalcSettledAmt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSettledAmt.Name = "CalcSettledAmt"
        '
        'GvProfit
        '
        Me.GvProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvProfit.AppearanceHeader.Options.UseFont = True
        Me.GvProfit.Caption = "GvProfit"
        Me.GvProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvProfit.FieldName = "WSProfit"
        Me.GvProfit.MinWidth = 103
        Me.GvProfit.Name = "GvProfit"
        Me.GvProfit.OptionsColumn.ReadOnly = True
        Me.GvProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n}")})
        Me.GvProfit.Visible = True
        Me.GvProfit.VisibleIndex = 15
        Me.GvProfit.Width = 103
        '
        'GvRemarks
        '
        Me.GvRemarks.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRemarks.AppearanceHeader.Options.UseFont = True
        Me.GvRemarks.Caption = "GvRemarks"
        Me.GvRemarks.FieldName = "Remarks"
        Me.GvRemarks.MinWidth = 86
        Me.GvRemarks.Name = "GvRemarks"
        Me.GvRemarks.Visible = True
        Me.GvRemarks.VisibleIndex = 16
        Me.GvRemarks.Width = 86
        '
        'GvClientRegion
        '
        Me.GvClientRegion.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvClientRegion.AppearanceHeader.Options.UseFont = True
        Me.GvClientRegion.Caption = "GvClientRegion"
        Me.GvClientRegion.FieldName = "ClientRegion"
        Me.GvClientRegion.MinWidth = 17
        Me.GvClientRegion.Name = "GvClientRegion"
        Me.GvClientRegion.OptionsColumn.ReadOnly = True
        Me.GvClientRegion.Visible = True
        Me.GvClientRegion.VisibleIndex = 17
        Me.GvClientRegion.Width = 100
        '
        'GvClientType
        '
        Me.GvClientType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvClientType.AppearanceHeader.Options.UseFont = True
        Me.GvClientType.Caption = "GvClientType"
        Me.GvClientType.FieldName = "ClientType"
        Me.GvClientType.MinWidth = 17
        Me.GvClientType.Name = "GvClientType"
        Me.GvClientType.OptionsColumn.ReadOnly = True
        Me.GvClientType.Visible = True
        Me.GvClientType.VisibleIndex = 18
        Me.GvClientType.Width = 90
        '
        'GvInstructionID
        '
        Me.GvInstructionID.Caption = "GvInstructionID"
        Me.GvInstructionID.FieldName = "qInstructionID"
        Me.GvInstructionID.MinWidth = 17
        Me.GvInstructionID.Name = "GvInstructionID"
        Me.GvInstructionID.OptionsColumn.AllowEdit = False
        Me.GvInstructionID.OptionsColumn.ReadOnly = True
        Me.GvInstructionID.Width = 77
        '
        'GvGrpID
        '
        Me.GvGrpID.Caption = "GvGrpID"
        Me.GvGrpID.FieldName = "qGroupID"
        Me.GvGrpID.MinWidth = 17
        Me.GvGrpID.Name = "GvGrpID"
        Me.GvGrpID.OptionsColumn.ReadOnly = True
        Me.GvGrpID.Width = 64
        '
        'GvCurOrdID
        '
        Me.GvCurOrdID.Caption = "GvCurOrdID"
        Me.GvCurOrdID.FieldName = "qCurTrnID"
        Me.GvCurOrdID.MinWidth = 17
        Me.GvCurOrdID.Name = "GvCurOrdID"
        Me.GvCurOrdID.OptionsColumn.ReadOnly = True
        Me.GvCurOrdID.Width = 64
        '
        'GvClientRefPrice
        '
        Me.GvClientRefPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvClientRefPrice.AppearanceCell.Options.UseBackColor = True
        Me.GvClientRefPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvClientRefPrice.AppearanceHeader.Options.UseFont = True
        Me.GvClientRefPrice.Caption = "GvClientRefPrice"
        Me.GvClientRefPrice.ColumnEdit = Me.CalcFwdPointClient
        Me.GvClientRefPrice.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);-"
        Me.GvClientRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvClientRefPrice.FieldName = "fRefPrice"
        Me.GvClientRefPrice.MinWidth = 103
        Me.GvClientRefPrice.Name = "GvClientRefPrice"
        Me.GvClientRefPrice.Visible = True
        Me.GvClientRefPrice.VisibleIndex = 11
        Me.GvClientRefPrice.Width = 107
        '
        'CalcFwdPointClient
        '
        Me.CalcFwdPointClient.AutoHeight = False
        Me.CalcFwdPointClient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcFwdPointClient.Name = "CalcFwdPointClient"
        '
        'GvCloseRefPrice
        '
        Me.GvCloseRefPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvCloseRefPrice.AppearanceCell.Options.UseBackColor = True
        Me.GvCloseRefPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCloseRefPrice.AppearanceHeader.Options.UseFont = True
        Me.GvCloseRefPrice.Caption = "GvCloseRefPrice"
        Me.GvCloseRefPrice.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);-"
        Me.GvCloseRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvCloseRefPrice.FieldName = "CloseRefPrice"
        Me.GvCloseRefPrice.Name = "GvCloseRefPrice"
        '
        'GvMasterID
        '
        Me.GvMasterID.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvMasterID.AppearanceCell.Options.UseBackColor = True
        Me.GvMasterID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMasterID.AppearanceHeader.Options.UseFont = True
        Me.GvMasterID.Caption = "GvMasterID"
        Me.GvMasterID.FieldName = "qMasterID"
        Me.GvMasterID.MinWidth = 17
        Me.GvMasterID.Name = "GvMasterID"
        Me.GvMasterID.OptionsColumn.ReadOnly = True
        Me.GvMasterID.Visible = True
        Me.GvMasterID.VisibleIndex = 20
        Me.GvMasterID.Width = 78
        '
        'GvTrnCode
        '
        Me.GvTrnCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvTrnCode.AppearanceCell.Options.UseBackColor = True
        Me.GvTrnCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTrnCode.AppearanceHeader.Options.UseFont = True
        Me.GvTrnCode.Caption = "GvTrnCode"
        Me.GvTrnCode.FieldName = "qTrnCode"
        Me.GvTrnCode.MinWidth = 17
        Me.GvTrnCode.Name = "GvTrnCode"
        Me.GvTrnCode.OptionsColumn.ReadOnly = True
        Me.GvTrnCode.Visible = True
        Me.GvTrnCode.VisibleIndex = 1
        Me.GvTrnCode.Width = 69
        '
        'GvTradeDate
        '
        Me.GvTradeDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvTradeDate.AppearanceCell.Options.UseBackColor = True
        Me.GvTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTradeDate.AppearanceHeader.Options.UseFont = True
        Me.GvTradeDate.Caption = "GvTradeDate"
        Me.GvTradeDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GvTradeDate.FieldName = "TradeDate"
        Me.GvTradeDate.MinWidth = 17
        Me.GvTradeDate.Name = "GvTradeDate"
        Me.GvTradeDate.Visible = True
        Me.GvTradeDate.VisibleIndex = 2
        Me.GvTradeDate.Width = 87
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'GvSettleDate
        '
        Me.GvSettleDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvSettleDate.AppearanceCell.Options.UseBackColor = True
        Me.GvSettleDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSettleDate.AppearanceHeader.Options.UseFont = True
        Me.GvSettleDate.Caption = "GvSettleDate"
        Me.GvSettleDate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.GvSettleDate.FieldName = "SettleDate"
        Me.GvSettleDate.MinWidth = 17
        Me.GvSettleDate.Name = "GvSettleDate"
        Me.GvSettleDate.Visible = True
        Me.GvSettleDate.VisibleIndex = 3
        Me.GvSettleDate.Width = 105
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvMaturityDate.AppearanceCell.Options.UseBackColor = True
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.GvMaturityDate.FieldName = "MaturityDate"
        Me.GvMaturityDate.MinWidth = 17
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 4
        Me.GvMaturityDate.Width = 100
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'GvFixingDate
        '
        Me.GvFixingDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFixingDate.AppearanceCell.Options.UseBackColor = True
        Me.GvFixingDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFixingDate.AppearanceHeader.Options.UseFont = True
        Me.GvFixingDate.Caption = "GvFixingDate"
        Me.GvFixingDate.ColumnEdit = Me.RepositoryItemDateEdit4
        Me.GvFixingDate.FieldName = "FixingDate"
        Me.GvFixingDate.MinWidth = 17
        Me.GvFixingDate.Name = "GvFixingDate"
        Me.GvFixingDate.Visible = True
        Me.GvFixingDate.VisibleIndex = 5
        Me.GvFixingDate.Width = 64
        '
        'RepositoryItemDateEdit4
        '
        Me.RepositoryItemDateEdit4.AutoHeight = False
        Me.RepositoryItemDateEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit4.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit4.Name = "RepositoryItemDateEdit4"
        '
        'GvCurrencyPair
        '
        Me.GvCurrencyPair.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvCurrencyPair.AppearanceCell.Options.UseBackColor = True
        Me.GvCurrencyPair.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCurrencyPair.AppearanceHeader.Options.UseFont = True
        Me.GvCurrencyPair.Caption = "GvCurrencyPair"
        Me.GvCurrencyPair.ColumnEdit = Me.cmbCurrencyPair
        Me.GvCurrencyPair.FieldName = "CurrencyPair"
        Me.GvCurrencyPair.MinWidth = 17
        Me.GvCurrencyPair.Name = "GvCurrencyPair"
        Me.GvCurrencyPair.Visible = True
        Me.GvCurrencyPair.VisibleIndex = 7
        Me.GvCurrencyPair.Width = 110
        '
        'cmbCurrencyPair
        '
        Me.cmbCurrencyPair.AutoHeight = False
        Me.cmbCurrencyPair.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurrencyPair.Name = "cmbCurrencyPair"
        Me.cmbCurrencyPair.NullText = ""
        '
        'GvHedgeCurr
        '
        Me.GvHedgeCurr.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvHedgeCurr.AppearanceCell.Options.UseBackColor = True
        Me.GvHedgeCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvHedgeCurr.AppearanceHeader.Options.UseFont = True
        Me.GvHedgeCurr.Caption = "GvHedgeCurr"
        Me.GvHedgeCurr.FieldName = "HedgeCurrency"
        Me.GvHedgeCurr.MinWidth = 17
        Me.GvHedgeCurr.Name = "GvHedgeCurr"
        Me.GvHedgeCurr.Visible = True
        Me.GvHedgeCurr.VisibleIndex = 8
        Me.GvHedgeCurr.Width = 105
        '
        'GvSettledCurr
        '
        Me.GvSettledCurr.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvSettledCurr.AppearanceCell.Options.UseBackColor = True
        Me.GvSettledCurr.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSettledCurr.AppearanceHeader.Options.UseFont = True
        Me.GvSettledCurr.Caption = "GvSettledCurr"
        Me.GvSettledCurr.FieldName = "SettledCurrency"
        Me.GvSettledCurr.MinWidth = 17
        Me.GvSettledCurr.Name = "GvSettledCurr"
        Me.GvSettledCurr.OptionsColumn.ReadOnly = True
        Me.GvSettledCurr.Visible = True
        Me.GvSettledCurr.VisibleIndex = 9
        Me.GvSettledCurr.Width = 101
        '
        'GvStockCode
        '
        Me.GvStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvStockCode.AppearanceHeader.Options.UseFont = True
        Me.GvStockCode.Caption = "GvStockCode"
        Me.GvStockCode.FieldName = "qStockCode"
        Me.GvStockCode.MinWidth = 17
        Me.GvStockCode.Name = "GvStockCode"
        Me.GvStockCode.OptionsColumn.ReadOnly = True
        Me.GvStockCode.Visible = True
        Me.GvStockCode.VisibleIndex = 19
        Me.GvStockCode.Width = 87
        '
        'GvCounterParty
        '
        Me.GvCounterParty.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvCounterParty.AppearanceCell.Options.UseBackColor = True
        Me.GvCounterParty.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCounterParty.AppearanceHeader.Options.UseFont = True
        Me.GvCounterParty.Caption = "GvCounterParty"
        Me.GvCounterParty.ColumnEdit = Me.cmbCounterParty
        Me.GvCounterParty.FieldName = "qCPCode"
        Me.GvCounterParty.MinWidth = 17
        Me.GvCounterParty.Name = "GvCounterParty"
        Me.GvCounterParty.Visible = True
        Me.GvCounterParty.VisibleIndex = 6
        Me.GvCounterParty.Width = 103
        '
        'cmbCounterParty
        '
        Me.cmbCounterParty.AutoHeight = False
        Me.cmbCounterParty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCounterParty.Name = "cmbCounterParty"
        Me.cmbCounterParty.NullText = ""
        '
        'GvForwardPrice
        '
        Me.GvForwardPrice.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvForwardPrice.AppearanceCell.Options.UseBackColor = True
        Me.GvForwardPrice.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvForwardPrice.AppearanceHeader.Options.UseFont = True
        Me.GvForwardPrice.Caption = "GvForwardPrice"
        Me.GvForwardPrice.ColumnEdit = Me.CalcFwdPointClient
        Me.GvForwardPrice.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000);-"
        Me.GvForwardPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvForwardPrice.FieldName = "ForwardPrice"
        Me.GvForwardPrice.MinWidth = 17
        Me.GvForwardPrice.Name = "GvForwardPrice"
        Me.GvForwardPrice.Visible = True
        Me.GvForwardPrice.VisibleIndex = 12
        Me.GvForwardPrice.Width = 103
        '
        'GvHoldingLeft
        '
        Me.GvHoldingLeft.Caption = "GvHoldingLeft"
        Me.GvHoldingLeft.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvHoldingLeft.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvHoldingLeft.FieldName = "HoldingLeft"
        Me.GvHoldingLeft.MinWidth = 17
        Me.GvHoldingLeft.Name = "GvHoldingLeft"
        Me.GvHoldingLeft.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvHoldingLeft.OptionsColumn.ReadOnly = True
        Me.GvHoldingLeft.Width = 64
        '
        'GvValCode
        '
        Me.GvValCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvValCode.AppearanceHeader.Options.UseFont = True
        Me.GvValCode.Caption = "GvValCode"
        Me.GvValCode.FieldName = "ValCode"
        Me.GvValCode.MinWidth = 21
        Me.GvValCode.Name = "GvValCode"
        Me.GvValCode.Visible = True
        Me.GvValCode.VisibleIndex = 22
        Me.GvValCode.Width = 81
        '
        'GvRefNo
        '
        Me.GvRefNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvRefNo.AppearanceHeader.Options.UseFont = True
        Me.GvRefNo.Caption = "GvRefNo"
        Me.GvRefNo.FieldName = "ReferenceNo"
        Me.GvRefNo.MinWidth = 21
        Me.GvRefNo.Name = "GvRefNo"
        Me.GvRefNo.Visible = True
        Me.GvRefNo.VisibleIndex = 23
        Me.GvRefNo.Width = 81
        '
        'riCurrencyPair
        '
        Me.riCurrencyPair.AutoHeight = False
        Me.riCurrencyPair.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.riCurrencyPair.Name = "riCurrencyPair"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnRefresh)
        Me.PanelControl5.Controls.Add(Me.txtTrnCode)
        Me.PanelControl5.Controls.Add(Me.lblTrnCode)
        Me.PanelControl5.Controls.Add(Me.lblFwdFV)
        Me.PanelControl5.Controls.Add(Me.lblTotalRow)
        Me.PanelControl5.Controls.Add(Me.txtTotalRow)
        Me.PanelControl5.Controls.Add(Me.btnImport)
        Me.PanelControl5.Controls.Add(Me.lblText)
        Me.PanelControl5.Controls.Add(Me.btnListHolding)
        Me.PanelControl5.Controls.Add(Me.btnList)
        Me.PanelControl5.Controls.Add(Me.btnSave)
        Me.PanelControl5.Controls.Add(Me.btnClear)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 254)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1312, 75)
        Me.PanelControl5.TabIndex = 1
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRefresh.Location = New System.Drawing.Point(983, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(49, 71)
        Me.btnRefresh.TabIndex = 27
        '
        'txtTrnCode
        '
        Me.txtTrnCode.Enabled = False
        Me.txtTrnCode.Location = New System.Drawing.Point(309, 38)
        Me.txtTrnCode.Name = "txtTrnCode"
        Me.txtTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTrnCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrnCode.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.txtTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtTrnCode.Properties.Appearance.Options.UseFont = True
        Me.txtTrnCode.Properties.Appearance.Options.UseForeColor = True
        Me.txtTrnCode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTrnCode.Properties.ReadOnly = True
        Me.txtTrnCode.Size = New System.Drawing.Size(80, 18)
        Me.txtTrnCode.TabIndex = 26
        '
        'lblTrnCode
        '
        Me.lblTrnCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrnCode.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblTrnCode.Appearance.Options.UseFont = True
        Me.lblTrnCode.Appearance.Options.UseForeColor = True
        Me.lblTrnCode.Location = New System.Drawing.Point(201, 40)
        Me.lblTrnCode.Name = "lblTrnCode"
        Me.lblTrnCode.Size = New System.Drawing.Size(60, 13)
        Me.lblTrnCode.TabIndex = 25
        Me.lblTrnCode.Text = "lblTrnCode"
        '
        'lblFwdFV
        '
        Me.lblFwdFV.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFwdFV.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblFwdFV.Appearance.Options.UseFont = True
        Me.lblFwdFV.Appearance.Options.UseForeColor = True
        Me.lblFwdFV.Location = New System.Drawing.Point(398, 15)
        Me.lblFwdFV.Name = "lblFwdFV"
        Me.lblFwdFV.Size = New System.Drawing.Size(49, 13)
        Me.lblFwdFV.TabIndex = 24
        Me.lblFwdFV.Text = "lblFwdFV"
        '
        'lblTotalRow
        '
        Me.lblTotalRow.Location = New System.Drawing.Point(201, 15)
        Me.lblTotalRow.Margin = New System.Windows.Forms.Padding(2)
        Me.lblTotalRow.Name = "lblTotalRow"
        Me.lblTotalRow.Size = New System.Drawing.Size(55, 13)
        Me.lblTotalRow.TabIndex = 23
        Me.lblTotalRow.Text = "lblTotalRow"
        '
        'txtTotalRow
        '
        Me.txtTotalRow.Enabled = False
        Me.txtTotalRow.Location = New System.Drawing.Point(291, 13)
        Me.txtTotalRow.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTotalRow.Name = "txtTotalRow"
        Me.txtTotalRow.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTotalRow.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalRow.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalRow.Size = New System.Drawing.Size(51, 18)
        Me.txtTotalRow.TabIndex = 22
        '
        'btnImport
        '
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImport.ImageOptions.Image = My.Resources.Resources.Download
        Me.btnImport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(1032, 2)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(92, 71)
        Me.btnImport.TabIndex = 21
        Me.btnImport.Text = "btnImport"
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(401, 40)
        Me.lblText.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(32, 13)
        Me.lblText.TabIndex = 20
        Me.lblText.Text = "lblText"
        '
        'btnListHolding
        '
        Me.btnListHolding.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnListHolding.ImageOptions.Image = My.Resources.Resources.List
        Me.btnListHolding.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnListHolding.Location = New System.Drawing.Point(95, 2)
        Me.btnListHolding.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnListHolding.Name = "btnListHolding"
        Me.btnListHolding.Size = New System.Drawing.Size(93, 71)
        Me.btnListHolding.TabIndex = 20
        Me.btnListHolding.Text = "btnListHolding"
        '
        'btnList
        '
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnList.Location = New System.Drawing.Point(2, 2)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(93, 71)
        Me.btnList.TabIndex = 19
        Me.btnList.Text = "btnList"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(1124, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 71)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "btnSave"
        '
        'btnClear
        '
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(1217, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(93, 71)
        Me.btnClear.TabIndex = 16
        Me.btnClear.Text = "btnClear"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.grpUploadErrorList)
        Me.PanelControl1.Controls.Add(Me.gcRelatedInfo)
        Me.PanelControl1.Controls.Add(Me.gcOrderInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1312, 254)
        Me.PanelControl1.TabIndex = 0
        '
        'grpUploadErrorList
        '
        Me.grpUploadErrorList.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUploadErrorList.AppearanceCaption.Options.UseFont = True
        Me.grpUploadErrorList.Controls.Add(Me.ListBoxExcelUpload)
        Me.grpUploadErrorList.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpUploadErrorList.Location = New System.Drawing.Point(1015, 0)
        Me.grpUploadErrorList.Margin = New System.Windows.Forms.Padding(2)
        Me.grpUploadErrorList.Name = "grpUploadErrorList"
        Me.grpUploadErrorList.Size = New System.Drawing.Size(297, 254)
        Me.grpUploadErrorList.TabIndex = 22
        Me.grpUploadErrorList.Text = "grpUploadErrorList"
        '
        'ListBoxExcelUpload
        '
        Me.ListBoxExcelUpload.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBoxExcelUpload.HorizontalScrollbar = True
        Me.ListBoxExcelUpload.Location = New System.Drawing.Point(3, 22)
        Me.ListBoxExcelUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBoxExcelUpload.Name = "ListBoxExcelUpload"
        Me.ListBoxExcelUpload.Size = New System.Drawing.Size(290, 178)
        Me.ListBoxExcelUpload.TabIndex = 1333280
        '
        'gcRelatedInfo
        '
        Me.gcRelatedInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcRelatedInfo.AppearanceCaption.Options.UseFont = True
        Me.gcRelatedInfo.Controls.Add(Me.pcRelatedInfo)
        Me.gcRelatedInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRelatedInfo.Location = New System.Drawing.Point(634, 0)
        Me.gcRelatedInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcRelatedInfo.Name = "gcRelatedInfo"
        Me.gcRelatedInfo.Size = New System.Drawing.Size(678, 254)
        Me.gcRelatedInfo.TabIndex = 13336985
        Me.gcRelatedInfo.Text = "gcRelatedInfo"
        '
        'pcRelatedInfo
        '
        Me.pcRelatedInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcRelatedInfo.Controls.Add(Me.txtValCode)
        Me.pcRelatedInfo.Controls.Add(Me.PanelControl7)
        Me.pcRelatedInfo.Controls.Add(Me.lblValCode)
        Me.pcRelatedInfo.Controls.Add(Me.PanelControl3)
        Me.pcRelatedInfo.Location = New System.Drawing.Point(3, 21)
        Me.pcRelatedInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcRelatedInfo.Name = "pcRelatedInfo"
        Me.pcRelatedInfo.Size = New System.Drawing.Size(373, 230)
        Me.pcRelatedInfo.TabIndex = 1333279
        '
        'txtValCode
        '
        Me.txtValCode.Location = New System.Drawing.Point(104, 188)
        Me.txtValCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtValCode.Name = "txtValCode"
        Me.txtValCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtValCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtValCode.Size = New System.Drawing.Size(236, 20)
        Me.txtValCode.TabIndex = 19
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.chkValCode)
        Me.PanelControl7.Controls.Add(Me.txtRefNo)
        Me.PanelControl7.Controls.Add(Me.lblRefNo)
        Me.PanelControl7.Controls.Add(Me.txtHedgeTagKey)
        Me.PanelControl7.Controls.Add(Me.lblHedgeTagKey)
        Me.PanelControl7.Controls.Add(Me.pcTreasuryDealer)
        Me.PanelControl7.Controls.Add(Me.txtGroupID)
        Me.PanelControl7.Controls.Add(Me.lblDealNo)
        Me.PanelControl7.Controls.Add(Me.txtDealer)
        Me.PanelControl7.Controls.Add(Me.lblDealer)
        Me.PanelControl7.Location = New System.Drawing.Point(5, 9)
        Me.PanelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(362, 129)
        Me.PanelControl7.TabIndex = 53
        '
        'chkValCode
        '
        Me.chkValCode.Location = New System.Drawing.Point(241, 76)
        Me.chkValCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkValCode.Name = "chkValCode"
        Me.chkValCode.Properties.Caption = "chkValCode"
        Me.chkValCode.Size = New System.Drawing.Size(117, 18)
        Me.chkValCode.TabIndex = 1333227
        '
        'txtRefNo
        '
        Me.txtRefNo.Location = New System.Drawing.Point(99, 76)
        Me.txtRefNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Size = New System.Drawing.Size(136, 20)
        Me.txtRefNo.TabIndex = 17
        '
        'lblRefNo
        '
        Me.lblRefNo.Location = New System.Drawing.Point(5, 78)
        Me.lblRefNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(40, 13)
        Me.lblRefNo.TabIndex = 1333226
        Me.lblRefNo.Text = "lblRefNo"
        '
        'txtHedgeTagKey
        '
        Me.txtHedgeTagKey.Location = New System.Drawing.Point(99, 53)
        Me.txtHedgeTagKey.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHedgeTagKey.Name = "txtHedgeTagKey"
        Me.txtHedgeTagKey.Size = New System.Drawing.Size(136, 20)
        Me.txtHedgeTagKey.TabIndex = 16
        '
        'lblHedgeTagKey
        '
        Me.lblHedgeTagKey.Location = New System.Drawing.Point(5, 56)
        Me.lblHedgeTagKey.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblHedgeTagKey.Name = "lblHedgeTagKey"
        Me.lblHedgeTagKey.Size = New System.Drawing.Size(77, 13)
        Me.lblHedgeTagKey.TabIndex = 1333224
        Me.lblHedgeTagKey.Text = "lblHedgeTagKey"
        '
        'pcTreasuryDealer
        '
        Me.pcTreasuryDealer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTreasuryDealer.Controls.Add(Me.txtTreasuryDealer)
        Me.pcTreasuryDealer.Controls.Add(Me.lblTreasuryDealer)
        Me.pcTreasuryDealer.Location = New System.Drawing.Point(1, 97)
        Me.pcTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcTreasuryDealer.Name = "pcTreasuryDealer"
        Me.pcTreasuryDealer.Size = New System.Drawing.Size(250, 27)
        Me.pcTreasuryDealer.TabIndex = 13334
        '
        'txtTreasuryDealer
        '
        Me.txtTreasuryDealer.Location = New System.Drawing.Point(98, 3)
        Me.txtTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTreasuryDealer.Name = "txtTreasuryDealer"
        Me.txtTreasuryDealer.Size = New System.Drawing.Size(136, 20)
        Me.txtTreasuryDealer.TabIndex = 18
        '
        'lblTreasuryDealer
        '
        Me.lblTreasuryDealer.Location = New System.Drawing.Point(4, 6)
        Me.lblTreasuryDealer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblTreasuryDealer.Name = "lblTreasuryDealer"
        Me.lblTreasuryDealer.Size = New System.Drawing.Size(84, 13)
        Me.lblTreasuryDealer.TabIndex = 1333225
        Me.lblTreasuryDealer.Text = "lblTreasuryDealer"
        '
        'txtGroupID
        '
        Me.txtGroupID.Location = New System.Drawing.Point(99, 31)
        Me.txtGroupID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtGroupID.Name = "txtGroupID"
        Me.txtGroupID.Properties.ReadOnly = True
        Me.txtGroupID.Size = New System.Drawing.Size(136, 20)
        Me.txtGroupID.TabIndex = 1333223
        '
        'lblDealNo
        '
        Me.lblDealNo.Location = New System.Drawing.Point(5, 35)
        Me.lblDealNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblDealNo.Name = "lblDealNo"
        Me.lblDealNo.Size = New System.Drawing.Size(44, 13)
        Me.lblDealNo.TabIndex = 1333222
        Me.lblDealNo.Text = "lblDealNo"
        '
        'txtDealer
        '
        Me.txtDealer.Location = New System.Drawing.Point(99, 9)
        Me.txtDealer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDealer.Name = "txtDealer"
        Me.txtDealer.Properties.ReadOnly = True
        Me.txtDealer.Size = New System.Drawing.Size(135, 20)
        Me.txtDealer.TabIndex = 204
        '
        'lblDealer
        '
        Me.lblDealer.Location = New System.Drawing.Point(5, 12)
        Me.lblDealer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(41, 13)
        Me.lblDealer.TabIndex = 203
        Me.lblDealer.Text = "lblDealer"
        '
        'lblValCode
        '
        Me.lblValCode.Location = New System.Drawing.Point(10, 191)
        Me.lblValCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblValCode.Name = "lblValCode"
        Me.lblValCode.Size = New System.Drawing.Size(49, 13)
        Me.lblValCode.TabIndex = 1333229
        Me.lblValCode.Text = "lblValCode"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.txtCshCP)
        Me.PanelControl3.Controls.Add(Me.txtCurr)
        Me.PanelControl3.Controls.Add(Me.txtCurr1)
        Me.PanelControl3.Controls.Add(Me.lblStockCode)
        Me.PanelControl3.Controls.Add(Me.txtCurr2)
        Me.PanelControl3.Controls.Add(Me.Label3)
        Me.PanelControl3.Controls.Add(Me.Label1)
        Me.PanelControl3.Controls.Add(Me.Label2)
        Me.PanelControl3.Location = New System.Drawing.Point(5, 144)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(366, 32)
        Me.PanelControl3.TabIndex = 13333
        '
        'txtCshCP
        '
        Me.txtCshCP.Enabled = False
        Me.txtCshCP.Location = New System.Drawing.Point(252, 6)
        Me.txtCshCP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCshCP.Name = "txtCshCP"
        Me.txtCshCP.Size = New System.Drawing.Size(110, 20)
        Me.txtCshCP.TabIndex = 133204
        '
        'txtCurr
        '
        Me.txtCurr.Enabled = False
        Me.txtCurr.Location = New System.Drawing.Point(74, 6)
        Me.txtCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCurr.Name = "txtCurr"
        Me.txtCurr.Size = New System.Drawing.Size(39, 20)
        Me.txtCurr.TabIndex = 133204
        '
        'txtCurr1
        '
        Me.txtCurr1.Enabled = False
        Me.txtCurr1.Location = New System.Drawing.Point(136, 6)
        Me.txtCurr1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCurr1.Name = "txtCurr1"
        Me.txtCurr1.Size = New System.Drawing.Size(39, 20)
        Me.txtCurr1.TabIndex = 133205
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(4, 9)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 107
        Me.lblStockCode.Text = "lblStockCode"
        '
        'txtCurr2
        '
        Me.txtCurr2.Enabled = False
        Me.txtCurr2.Location = New System.Drawing.Point(194, 6)
        Me.txtCurr2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCurr2.Name = "txtCurr2"
        Me.txtCurr2.Size = New System.Drawing.Size(39, 20)
        Me.txtCurr2.TabIndex = 133206
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(117, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 18)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(179, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 16)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(235, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 15)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "*"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gcOrderInfo
        '
        Me.gcOrderInfo.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcOrderInfo.AppearanceCaption.Options.UseFont = True
        Me.gcOrderInfo.Controls.Add(Me.lblBuySell)
        Me.gcOrderInfo.Controls.Add(Me.cmbBuySell)
        Me.gcOrderInfo.Controls.Add(Me.lblFixingDate)
        Me.gcOrderInfo.Controls.Add(Me.dtpFixingDate)
        Me.gcOrderInfo.Controls.Add(Me.LblTradeDate)
        Me.gcOrderInfo.Controls.Add(Me.pcSettledAmt)
        Me.gcOrderInfo.Controls.Add(Me.pcFwdPt)
        Me.gcOrderInfo.Controls.Add(Me.cmbSettledCurr)
        Me.gcOrderInfo.Controls.Add(Me.gcReferencePrice)
        Me.gcOrderInfo.Controls.Add(Me.cmbFI)
        Me.gcOrderInfo.Controls.Add(Me.lblCurrencyPair)
        Me.gcOrderInfo.Controls.Add(Me.lblMaturityDate)
        Me.gcOrderInfo.Controls.Add(Me.lblTotalFV)
        Me.gcOrderInfo.Controls.Add(Me.lblSettleDate)
        Me.gcOrderInfo.Controls.Add(Me.cmbCurrPair)
        Me.gcOrderInfo.Controls.Add(Me.dtpMaturityDate)
        Me.gcOrderInfo.Controls.Add(Me.pcExRate)
        Me.gcOrderInfo.Controls.Add(Me.lblSettledCurr)
        Me.gcOrderInfo.Controls.Add(Me.lblCounterParty)
        Me.gcOrderInfo.Controls.Add(Me.cmbHedgeCurr)
        Me.gcOrderInfo.Controls.Add(Me.CalcTotalAmt)
        Me.gcOrderInfo.Controls.Add(Me.dtpSpotDate)
        Me.gcOrderInfo.Controls.Add(Me.dtpTradeDate)
        Me.gcOrderInfo.Controls.Add(Me.lblHedgeCurr)
        Me.gcOrderInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcOrderInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcOrderInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcOrderInfo.Name = "gcOrderInfo"
        Me.gcOrderInfo.Size = New System.Drawing.Size(634, 254)
        Me.gcOrderInfo.TabIndex = 1333236
        Me.gcOrderInfo.Text = "gcOrderInfo"
        '
        'lblBuySell
        '
        Me.lblBuySell.Location = New System.Drawing.Point(15, 171)
        Me.lblBuySell.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblBuySell.Name = "lblBuySell"
        Me.lblBuySell.Size = New System.Drawing.Size(44, 13)
        Me.lblBuySell.TabIndex = 1333280
        Me.lblBuySell.Text = "lblBuySell"
        '
        'cmbBuySell
        '
        Me.cmbBuySell.Location = New System.Drawing.Point(126, 165)
        Me.cmbBuySell.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbBuySell.Name = "cmbBuySell"
        Me.cmbBuySell.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBuySell.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBuySell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBuySell.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.cmbBuySell.Size = New System.Drawing.Size(110, 20)
        Me.cmbBuySell.TabIndex = 1333281
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.cmbBuySell, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.cmbBuySell, ConditionValidationRule2)
        '
        'lblFixingDate
        '
        Me.lblFixingDate.Location = New System.Drawing.Point(14, 86)
        Me.lblFixingDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblFixingDate.Name = "lblFixingDate"
        Me.lblFixingDate.Size = New System.Drawing.Size(61, 13)
        Me.lblFixingDate.TabIndex = 1333279
        Me.lblFixingDate.Text = "lblFixingDate"
        '
        'dtpFixingDate
        '
        Me.dtpFixingDate.EditValue = Nothing
        Me.dtpFixingDate.Location = New System.Drawing.Point(126, 84)
        Me.dtpFixingDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpFixingDate.Name = "dtpFixingDate"
        Me.dtpFixingDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpFixingDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFixingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFixingDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFixingDate.Size = New System.Drawing.Size(177, 20)
        Me.dtpFixingDate.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.dtpFixingDate, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.dtpFixingDate, ConditionValidationRule4)
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Location = New System.Drawing.Point(14, 26)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(64, 13)
        Me.LblTradeDate.TabIndex = 200
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'pcSettledAmt
        '
        Me.pcSettledAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcSettledAmt.Controls.Add(Me.lblSettledAmt)
        Me.pcSettledAmt.Controls.Add(Me.CalcSettleAmt)
        Me.pcSettledAmt.Location = New System.Drawing.Point(317, 185)
        Me.pcSettledAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcSettledAmt.Name = "pcSettledAmt"
        Me.pcSettledAmt.Size = New System.Drawing.Size(311, 25)
        Me.pcSettledAmt.TabIndex = 12
        '
        'lblSettledAmt
        '
        Me.lblSettledAmt.Location = New System.Drawing.Point(7, 6)
        Me.lblSettledAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSettledAmt.Name = "lblSettledAmt"
        Me.lblSettledAmt.Size = New System.Drawing.Size(63, 13)
        Me.lblSettledAmt.TabIndex = 1333265
        Me.lblSettledAmt.Text = "lblSettledAmt"
        '
        'CalcSettleAmt
        '
        Me.CalcSettleAmt.Location = New System.Drawing.Point(123, 2)
        Me.CalcSettleAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcSettleAmt.Name = "CalcSettleAmt"
        Me.CalcSettleAmt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcSettleAmt.Properties.Appearance.Options.UseBackColor = True
        Me.CalcSettleAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSettleAmt.Properties.DisplayFormat.FormatString = "##,###,##0;[Red](##,###,##0)"
        Me.CalcSettleAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcSettleAmt.Properties.Mask.EditMask = "n2"
        Me.CalcSettleAmt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcSettleAmt.Size = New System.Drawing.Size(178, 20)
        Me.CalcSettleAmt.TabIndex = 13
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule5.ErrorText = "This value is not valid"
        ConditionValidationRule5.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFwdWSClose.SetValidationRule(Me.CalcSettleAmt, ConditionValidationRule5)
        '
        'pcFwdPt
        '
        Me.pcFwdPt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pcFwdPt.Appearance.Options.UseBackColor = True
        Me.pcFwdPt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcFwdPt.Controls.Add(Me.lblFwdPointBnk)
        Me.pcFwdPt.Controls.Add(Me.CalcFwdPointBnk)
        Me.pcFwdPt.Location = New System.Drawing.Point(5, 212)
        Me.pcFwdPt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcFwdPt.Name = "pcFwdPt"
        Me.pcFwdPt.Size = New System.Drawing.Size(308, 24)
        Me.pcFwdPt.TabIndex = 7
        '
        'lblFwdPointBnk
        '
        Me.lblFwdPointBnk.Location = New System.Drawing.Point(10, 5)
        Me.lblFwdPointBnk.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblFwdPointBnk.Name = "lblFwdPointBnk"
        Me.lblFwdPointBnk.Size = New System.Drawing.Size(71, 13)
        Me.lblFwdPointBnk.TabIndex = 133213
        Me.lblFwdPointBnk.Text = "lblFwdPointBnk"
        '
        'CalcFwdPointBnk
        '
        Me.CalcFwdPointBnk.Location = New System.Drawing.Point(120, 2)
        Me.CalcFwdPointBnk.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcFwdPointBnk.Name = "CalcFwdPointBnk"
        Me.CalcFwdPointBnk.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcFwdPointBnk.Properties.Appearance.Options.UseBackColor = True
        Me.CalcFwdPointBnk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcFwdPointBnk.Properties.DisplayFormat.FormatString = "#,##0.000000;(#,##0.000000)"
        Me.CalcFwdPointBnk.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcFwdPointBnk.Properties.Mask.EditMask = "n8"
        Me.CalcFwdPointBnk.Size = New System.Drawing.Size(177, 20)
        Me.CalcFwdPointBnk.TabIndex = 8
        '
        'cmbSettledCurr
        '
        Me.cmbSettledCurr.Location = New System.Drawing.Point(440, 145)
        Me.cmbSettledCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSettledCurr.Name = "cmbSettledCurr"
        Me.cmbSettledCurr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSettledCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettledCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettledCurr.Properties.ReadOnly = True
        Me.cmbSettledCurr.Size = New System.Drawing.Size(110, 20)
        Me.cmbSettledCurr.TabIndex = 7
        '
        'gcReferencePrice
        '
        Me.gcReferencePrice.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcReferencePrice.AppearanceCaption.Options.UseFont = True
        Me.gcReferencePrice.Controls.Add(Me.pcListWSPrice)
        Me.gcReferencePrice.Controls.Add(Me.pcListRefPrice)
        Me.gcReferencePrice.Location = New System.Drawing.Point(318, 0)
        Me.gcReferencePrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcReferencePrice.Name = "gcReferencePrice"
        Me.gcReferencePrice.Size = New System.Drawing.Size(313, 127)
        Me.gcReferencePrice.TabIndex = 1333274
        Me.gcReferencePrice.Text = "gcReferencePrice"
        '
        'pcListWSPrice
        '
        Me.pcListWSPrice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcListWSPrice.Controls.Add(Me.lblListWSPrice)
        Me.pcListWSPrice.Controls.Add(Me.CalcListWSPrice)
        Me.pcListWSPrice.Location = New System.Drawing.Point(5, 26)
        Me.pcListWSPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcListWSPrice.Name = "pcListWSPrice"
        Me.pcListWSPrice.Size = New System.Drawing.Size(305, 24)
        Me.pcListWSPrice.TabIndex = 13332658
        '
        'lblListWSPrice
        '
        Me.lblListWSPrice.Location = New System.Drawing.Point(5, 6)
        Me.lblListWSPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblListWSPrice.Name = "lblListWSPrice"
        Me.lblListWSPrice.Size = New System.Drawing.Size(65, 13)
        Me.lblListWSPrice.TabIndex = 1333266
        Me.lblListWSPrice.Text = "lblListWSPrice"
        '
        'CalcListWSPrice
        '
        Me.CalcListWSPrice.Location = New System.Drawing.Point(122, 2)
        Me.CalcListWSPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcListWSPrice.Name = "CalcListWSPrice"
        Me.CalcListWSPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcListWSPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcListWSPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcListWSPrice.Properties.DisplayFormat.FormatString = "#,####0.000000;(#,####0.000000)"
        Me.CalcListWSPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcListWSPrice.Properties.Mask.EditMask = "n8"
        Me.CalcListWSPrice.Size = New System.Drawing.Size(175, 20)
        Me.CalcListWSPrice.TabIndex = 14
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule6.ErrorText = "This value is not valid"
        ConditionValidationRule6.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFwdWS.SetValidationRule(Me.CalcListWSPrice, ConditionValidationRule6)
        '
        'pcListRefPrice
        '
        Me.pcListRefPrice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcListRefPrice.Controls.Add(Me.chkDeliverFXFlag)
        Me.pcListRefPrice.Controls.Add(Me.lblCloseRefPrice)
        Me.pcListRefPrice.Controls.Add(Me.lblListRefPrice)
        Me.pcListRefPrice.Controls.Add(Me.CalcCloseRefPrice)
        Me.pcListRefPrice.Controls.Add(Me.CalcListRefPrice)
        Me.pcListRefPrice.Location = New System.Drawing.Point(5, 51)
        Me.pcListRefPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcListRefPrice.Name = "pcListRefPrice"
        Me.pcListRefPrice.Size = New System.Drawing.Size(305, 72)
        Me.pcListRefPrice.TabIndex = 13332657
        '
        'chkDeliverFXFlag
        '
        Me.chkDeliverFXFlag.Location = New System.Drawing.Point(122, 49)
        Me.chkDeliverFXFlag.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDeliverFXFlag.Name = "chkDeliverFXFlag"
        Me.chkDeliverFXFlag.Properties.Caption = "Deliver FX"
        Me.chkDeliverFXFlag.Size = New System.Drawing.Size(173, 18)
        Me.chkDeliverFXFlag.TabIndex = 1333280
        '
        'lblCloseRefPrice
        '
        Me.lblCloseRefPrice.Location = New System.Drawing.Point(5, 29)
        Me.lblCloseRefPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCloseRefPrice.Name = "lblCloseRefPrice"
        Me.lblCloseRefPrice.Size = New System.Drawing.Size(76, 13)
        Me.lblCloseRefPrice.TabIndex = 1333266
        Me.lblCloseRefPrice.Text = "lblCloseRefPrice"
        '
        'lblListRefPrice
        '
        Me.lblListRefPrice.Location = New System.Drawing.Point(5, 6)
        Me.lblListRefPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblListRefPrice.Name = "lblListRefPrice"
        Me.lblListRefPrice.Size = New System.Drawing.Size(66, 13)
        Me.lblListRefPrice.TabIndex = 1333266
        Me.lblListRefPrice.Text = "lblListRefPrice"
        '
        'CalcCloseRefPrice
        '
        Me.CalcCloseRefPrice.Location = New System.Drawing.Point(122, 25)
        Me.CalcCloseRefPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcCloseRefPrice.Name = "CalcCloseRefPrice"
        Me.CalcCloseRefPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcCloseRefPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCloseRefPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcCloseRefPrice.Properties.DisplayFormat.FormatString = "#,####0.000000;(#,####0.000000)"
        Me.CalcCloseRefPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCloseRefPrice.Properties.Mask.EditMask = "n8"
        Me.CalcCloseRefPrice.Size = New System.Drawing.Size(175, 20)
        Me.CalcCloseRefPrice.TabIndex = 15
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule7.ErrorText = "This value is not valid"
        ConditionValidationRule7.Value1 = 0R
        Me.dvpFwdClose.SetValidationRule(Me.CalcCloseRefPrice, ConditionValidationRule7)
        '
        'CalcListRefPrice
        '
        Me.CalcListRefPrice.Location = New System.Drawing.Point(122, 2)
        Me.CalcListRefPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcListRefPrice.Name = "CalcListRefPrice"
        Me.CalcListRefPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcListRefPrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcListRefPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcListRefPrice.Properties.DisplayFormat.FormatString = "#,####0.000000;(#,####0.000000)"
        Me.CalcListRefPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcListRefPrice.Properties.Mask.EditMask = "n8"
        Me.CalcListRefPrice.Size = New System.Drawing.Size(175, 20)
        Me.CalcListRefPrice.TabIndex = 15
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule8.ErrorText = "This value is not valid"
        ConditionValidationRule8.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFwd.SetValidationRule(Me.CalcListRefPrice, ConditionValidationRule8)
        '
        'cmbFI
        '
        Me.cmbFI.Location = New System.Drawing.Point(126, 104)
        Me.cmbFI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbFI.Name = "cmbFI"
        Me.cmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFI.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFI.Properties.DropDownRows = 8
        Me.cmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFI.Properties.HotTrackItems = False
        Me.cmbFI.Properties.NullText = ""
        Me.cmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFI.Size = New System.Drawing.Size(177, 20)
        ToolTipTitleItem20.Text = "Bank/Financial Institution"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Please select Bank/Financial Institution."
        SuperToolTip6.Items.Add(ToolTipTitleItem20)
        SuperToolTip6.Items.Add(ToolTipItem20)
        Me.cmbFI.SuperTip = SuperToolTip6
        Me.cmbFI.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.cmbFI, ConditionValidationRule9)
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.cmbFI, ConditionValidationRule10)
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(14, 127)
        Me.lblCurrencyPair.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 1333217
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(14, 66)
        Me.lblMaturityDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 1333237
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'lblTotalFV
        '
        Me.lblTotalFV.Location = New System.Drawing.Point(323, 167)
        Me.lblTotalFV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblTotalFV.Name = "lblTotalFV"
        Me.lblTotalFV.Size = New System.Drawing.Size(46, 13)
        Me.lblTotalFV.TabIndex = 1333278
        Me.lblTotalFV.Text = "lblTotalFV"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(14, 46)
        Me.lblSettleDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 201
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'cmbCurrPair
        '
        Me.cmbCurrPair.Location = New System.Drawing.Point(126, 124)
        Me.cmbCurrPair.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbCurrPair.Name = "cmbCurrPair"
        Me.cmbCurrPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrPair.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up)})
        Me.cmbCurrPair.Properties.DropDownRows = 8
        Me.cmbCurrPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrPair.Properties.HotTrackItems = False
        Me.cmbCurrPair.Properties.NullText = ""
        Me.cmbCurrPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrPair.Size = New System.Drawing.Size(177, 20)
        Me.cmbCurrPair.TabIndex = 5
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.cmbCurrPair, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.cmbCurrPair, ConditionValidationRule12)
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(126, 63)
        Me.dtpMaturityDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(177, 20)
        Me.dtpMaturityDate.TabIndex = 2
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.dtpMaturityDate, ConditionValidationRule13)
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.dtpMaturityDate, ConditionValidationRule14)
        '
        'pcExRate
        '
        Me.pcExRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcExRate.Controls.Add(Me.CalcExRateBnk)
        Me.pcExRate.Controls.Add(Me.lblExRateBnk)
        Me.pcExRate.Location = New System.Drawing.Point(3, 190)
        Me.pcExRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pcExRate.Name = "pcExRate"
        Me.pcExRate.Size = New System.Drawing.Size(308, 22)
        Me.pcExRate.TabIndex = 9
        '
        'CalcExRateBnk
        '
        Me.CalcExRateBnk.Location = New System.Drawing.Point(123, 0)
        Me.CalcExRateBnk.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcExRateBnk.Name = "CalcExRateBnk"
        Me.CalcExRateBnk.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcExRateBnk.Properties.Appearance.Options.UseBackColor = True
        Me.CalcExRateBnk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcExRateBnk.Properties.DisplayFormat.FormatString = "#,####0.000000;(#,####0.000000)"
        Me.CalcExRateBnk.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcExRateBnk.Properties.Mask.EditMask = "n8"
        Me.CalcExRateBnk.Size = New System.Drawing.Size(177, 20)
        Me.CalcExRateBnk.TabIndex = 10
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule15.ErrorText = "This value is not valid"
        ConditionValidationRule15.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFwdWSClose.SetValidationRule(Me.CalcExRateBnk, ConditionValidationRule15)
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule16.ErrorText = "This value is not valid"
        ConditionValidationRule16.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFwdClose.SetValidationRule(Me.CalcExRateBnk, ConditionValidationRule16)
        '
        'lblExRateBnk
        '
        Me.lblExRateBnk.Location = New System.Drawing.Point(12, 7)
        Me.lblExRateBnk.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblExRateBnk.Name = "lblExRateBnk"
        Me.lblExRateBnk.Size = New System.Drawing.Size(62, 13)
        Me.lblExRateBnk.TabIndex = 133214
        Me.lblExRateBnk.Text = "lblExRateBnk"
        '
        'lblSettledCurr
        '
        Me.lblSettledCurr.Location = New System.Drawing.Point(324, 146)
        Me.lblSettledCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSettledCurr.Name = "lblSettledCurr"
        Me.lblSettledCurr.Size = New System.Drawing.Size(65, 13)
        Me.lblSettledCurr.TabIndex = 1333232
        Me.lblSettledCurr.Text = "lblSettledCurr"
        '
        'lblCounterParty
        '
        Me.lblCounterParty.Location = New System.Drawing.Point(15, 106)
        Me.lblCounterParty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCounterParty.Name = "lblCounterParty"
        Me.lblCounterParty.Size = New System.Drawing.Size(75, 13)
        Me.lblCounterParty.TabIndex = 133203
        Me.lblCounterParty.Text = "lblCounterParty"
        '
        'cmbHedgeCurr
        '
        Me.cmbHedgeCurr.Location = New System.Drawing.Point(126, 145)
        Me.cmbHedgeCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbHedgeCurr.Name = "cmbHedgeCurr"
        Me.cmbHedgeCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbHedgeCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbHedgeCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHedgeCurr.Size = New System.Drawing.Size(110, 20)
        Me.cmbHedgeCurr.TabIndex = 6
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.cmbHedgeCurr, ConditionValidationRule17)
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.cmbHedgeCurr, ConditionValidationRule18)
        '
        'CalcTotalAmt
        '
        Me.CalcTotalAmt.Location = New System.Drawing.Point(440, 165)
        Me.CalcTotalAmt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CalcTotalAmt.Name = "CalcTotalAmt"
        Me.CalcTotalAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcTotalAmt.Properties.Appearance.Options.UseBackColor = True
        Me.CalcTotalAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcTotalAmt.Properties.DisplayFormat.FormatString = "##,###,##0;[Red](##,###,##0)"
        Me.CalcTotalAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcTotalAmt.Properties.Mask.EditMask = "n2"
        Me.CalcTotalAmt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcTotalAmt.Size = New System.Drawing.Size(179, 20)
        Me.CalcTotalAmt.TabIndex = 11
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule19.ErrorText = "This value is not valid"
        ConditionValidationRule19.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpFwdWS.SetValidationRule(Me.CalcTotalAmt, ConditionValidationRule19)
        '
        'dtpSpotDate
        '
        Me.dtpSpotDate.EditValue = Nothing
        Me.dtpSpotDate.Location = New System.Drawing.Point(126, 43)
        Me.dtpSpotDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpSpotDate.Name = "dtpSpotDate"
        Me.dtpSpotDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSpotDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSpotDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSpotDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSpotDate.Size = New System.Drawing.Size(177, 20)
        ToolTipTitleItem21.Text = "Spot Date"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Please select Spot Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem21)
        SuperToolTip7.Items.Add(ToolTipItem21)
        Me.dtpSpotDate.SuperTip = SuperToolTip7
        Me.dtpSpotDate.TabIndex = 1
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.dtpSpotDate, ConditionValidationRule20)
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.dtpSpotDate, ConditionValidationRule21)
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(126, 23)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(177, 20)
        ToolTipTitleItem22.Text = "Trade Date"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Please select Trade Date."
        SuperToolTip8.Items.Add(ToolTipTitleItem22)
        SuperToolTip8.Items.Add(ToolTipItem22)
        Me.dtpTradeDate.SuperTip = SuperToolTip8
        Me.dtpTradeDate.TabIndex = 0
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpFwdWS.SetValidationRule(Me.dtpTradeDate, ConditionValidationRule22)
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpFwd.SetValidationRule(Me.dtpTradeDate, ConditionValidationRule23)
        '
        'lblHedgeCurr
        '
        Me.lblHedgeCurr.Location = New System.Drawing.Point(15, 147)
        Me.lblHedgeCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblHedgeCurr.Name = "lblHedgeCurr"
        Me.lblHedgeCurr.Size = New System.Drawing.Size(62, 13)
        Me.lblHedgeCurr.TabIndex = 1333240
        Me.lblHedgeCurr.Text = "lblHedgeCurr"
        '
        'UcRPCurrencyForward
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcCcyFwd)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "UcRPCurrencyForward"
        Me.Size = New System.Drawing.Size(1316, 726)
        CType(Me.GcCcyFwd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCcyFwd.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRepresentative, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcFaceValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcSettledAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcFwdPointClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCounterParty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riCurrencyPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.txtTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpUploadErrorList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUploadErrorList.ResumeLayout(False)
        CType(Me.ListBoxExcelUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcRelatedInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRelatedInfo.ResumeLayout(False)
        CType(Me.pcRelatedInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcRelatedInfo.ResumeLayout(False)
        Me.pcRelatedInfo.PerformLayout()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.chkValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHedgeTagKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTreasuryDealer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcTreasuryDealer.ResumeLayout(False)
        Me.pcTreasuryDealer.PerformLayout()
        CType(Me.txtTreasuryDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDealer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtCshCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOrderInfo.ResumeLayout(False)
        Me.gcOrderInfo.PerformLayout()
        CType(Me.cmbBuySell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFixingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFixingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcSettledAmt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcSettledAmt.ResumeLayout(False)
        Me.pcSettledAmt.PerformLayout()
        CType(Me.CalcSettleAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcFwdPt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcFwdPt.ResumeLayout(False)
        Me.pcFwdPt.PerformLayout()
        CType(Me.CalcFwdPointBnk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettledCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcReferencePrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcReferencePrice.ResumeLayout(False)
        CType(Me.pcListWSPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcListWSPrice.ResumeLayout(False)
        Me.pcListWSPrice.PerformLayout()
        CType(Me.CalcListWSPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcListRefPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcListRefPrice.ResumeLayout(False)
        Me.pcListRefPrice.PerformLayout()
        CType(Me.chkDeliverFXFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcCloseRefPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcListRefPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcExRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcExRate.ResumeLayout(False)
        Me.pcExRate.PerformLayout()
        CType(Me.CalcExRateBnk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHedgeCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcTotalAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSpotDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSpotDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFwd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFwdWS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFwdClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFwdWSClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
