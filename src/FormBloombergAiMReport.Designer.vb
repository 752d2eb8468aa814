<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloombergAIMReport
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBloombergAIMReport))
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.DtBizDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblBizDate = New System.Windows.Forms.Label()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColUploadTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeFeed_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSecurityProductKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAsOfTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRecordType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTraderAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSecurityIdentifier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBuySellCoverShortFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettlementDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCustomerAccountCounterParty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettlementAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccruedInterestRepoInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettlementCurrencyRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSeriesExchangeCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTicker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCouponStrikePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettlementCurrencyISOCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMaturityDateExpirationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDaysToMaturity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPrincipalLoanAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionCosts_Id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMasterTicketNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalespersonLogin = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColRemark
        '
        Me.GvColRemark.Caption = "Remark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Visible = True
        Me.GvColRemark.VisibleIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PnButton)
        Me.GroupControl1.Controls.Add(Me.DtBizDate)
        Me.GroupControl1.Controls.Add(Me.LblBizDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1350, 125)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Exception Report / Import Report Log Filter"
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnExport)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(1148, 20)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(200, 103)
        Me.PnButton.TabIndex = 13
        '
        'BtnExport
        '
        Me.BtnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnExport.Location = New System.Drawing.Point(115, 18)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(75, 66)
        Me.BtnExport.TabIndex = 10
        Me.BtnExport.Text = "Export"
        '
        'DtBizDate
        '
        Me.DtBizDate.EditValue = Nothing
        Me.DtBizDate.Location = New System.Drawing.Point(145, 48)
        Me.DtBizDate.Name = "DtBizDate"
        Me.DtBizDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtBizDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtBizDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtBizDate.Size = New System.Drawing.Size(150, 20)
        Me.DtBizDate.TabIndex = 12
        '
        'LblBizDate
        '
        Me.LblBizDate.AutoSize = True
        Me.LblBizDate.Location = New System.Drawing.Point(45, 51)
        Me.LblBizDate.Name = "LblBizDate"
        Me.LblBizDate.Size = New System.Drawing.Size(78, 13)
        Me.LblBizDate.TabIndex = 11
        Me.LblBizDate.Text = "Business Date:"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 125)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1350, 604)
        Me.GridData.TabIndex = 1
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColUploadTime, Me.GvColTradeFeed_ID, Me.GvColRemark, Me.GvColBatchID, Me.GvColTransactionNumber, Me.GvColSecurityProductKey, Me.GvColAsOfTradeDate, Me.GvColRecordType, Me.GvColTraderAccountName, Me.GvColSecurityIdentifier, Me.GvColBuySellCoverShortFlag, Me.GvColTradeDate, Me.GvColSettlementDate, Me.GvColPrice, Me.GvColYield, Me.GvColTradeAmount, Me.GvColCustomerAccountCounterParty, Me.GvColSettlementAmount, Me.GvColAccruedInterestRepoInterest, Me.GvColSettlementCurrencyRate, Me.GvColSeriesExchangeCode, Me.GvColTicker, Me.GvColCouponStrikePrice, Me.GvColSettlementCurrencyISOCode, Me.GvColMaturityDateExpirationDate, Me.GvColDaysToMaturity, Me.GvColPrincipalLoanAmount, Me.GvColTransactionCosts_Id, Me.GvColType, Me.GvColMasterTicketNumber, Me.GvColTransactionType, Me.GvColSalespersonLogin})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.GvColRemark
        GridFormatRule1.ColumnApplyTo = Me.GvColRemark
        GridFormatRule1.Name = "Successful"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Successful"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.GvColRemark
        GridFormatRule2.ColumnApplyTo = Me.GvColRemark
        GridFormatRule2.Name = "Error"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Error"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GridViewData.FormatRules.Add(GridFormatRule1)
        Me.GridViewData.FormatRules.Add(GridFormatRule2)
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.GroupCount = 1
        Me.GridViewData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Me.GvColTradeFeed_ID, "")})
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewData.OptionsView.ColumnAutoWidth = False
        Me.GridViewData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColUploadTime, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColTradeFeed_ID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColUploadTime
        '
        Me.GvColUploadTime.Caption = "UploadTime"
        Me.GvColUploadTime.DisplayFormat.FormatString = "dd-MMM-yyyy HH:mm:ss"
        Me.GvColUploadTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColUploadTime.FieldName = "UploadTime"
        Me.GvColUploadTime.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.GvColUploadTime.Name = "GvColUploadTime"
        Me.GvColUploadTime.Visible = True
        Me.GvColUploadTime.VisibleIndex = 1
        '
        'GvColTradeFeed_ID
        '
        Me.GvColTradeFeed_ID.Caption = "TradeFeed_ID"
        Me.GvColTradeFeed_ID.FieldName = "TradeFeed_ID"
        Me.GvColTradeFeed_ID.Name = "GvColTradeFeed_ID"
        Me.GvColTradeFeed_ID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "TradeFeed_ID", "{0}")})
        Me.GvColTradeFeed_ID.Visible = True
        Me.GvColTradeFeed_ID.VisibleIndex = 0
        '
        'GvColBatchID
        '
        Me.GvColBatchID.Caption = "Batch ID"
        Me.GvColBatchID.FieldName = "qBatchID"
        Me.GvColBatchID.Name = "GvColBatchID"
        '
        'GvColTransactionNumber
        '
        Me.GvColTransactionNumber.Caption = "TransactionNumber"
        Me.GvColTransactionNumber.FieldName = "TransactionNumber"
        Me.GvColTransactionNumber.Name = "GvColTransactionNumber"
        Me.GvColTransactionNumber.Visible = True
        Me.GvColTransactionNumber.VisibleIndex = 2
        '
        'GvColSecurityProductKey
        '
        Me.GvColSecurityProductKey.Caption = "SecurityProductKey"
        Me.GvColSecurityProductKey.FieldName = "SecurityProductKey"
        Me.GvColSecurityProductKey.Name = "GvColSecurityProductKey"
        Me.GvColSecurityProductKey.Visible = True
        Me.GvColSecurityProductKey.VisibleIndex = 3
        '
        'GvColAsOfTradeDate
        '
        Me.GvColAsOfTradeDate.Caption = "AsOfTradeDate"
        Me.GvColAsOfTradeDate.FieldName = "AsOfTradeDate"
        Me.GvColAsOfTradeDate.Name = "GvColAsOfTradeDate"
        Me.GvColAsOfTradeDate.Visible = True
        Me.GvColAsOfTradeDate.VisibleIndex = 4
        '
        'GvColRecordType
        '
        Me.GvColRecordType.Caption = "RecordType"
        Me.GvColRecordType.FieldName = "RecordType"
        Me.GvColRecordType.Name = "GvColRecordType"
        Me.GvColRecordType.Visible = True
        Me.GvColRecordType.VisibleIndex = 5
        '
        'GvColTraderAccountName
        '
        Me.GvColTraderAccountName.Caption = "TraderAccountName"
        Me.GvColTraderAccountName.FieldName = "TraderAccountName"
        Me.GvColTraderAccountName.Name = "GvColTraderAccountName"
        Me.GvColTraderAccountName.Visible = True
        Me.GvColTraderAccountName.VisibleIndex = 6
        '
        'GvColSecurityIdentifier
        '
        Me.GvColSecurityIdentifier.Caption = "SecurityIdentifier"
        Me.GvColSecurityIdentifier.FieldName = "SecurityIdentifier"
        Me.GvColSecurityIdentifier.Name = "GvColSecurityIdentifier"
        Me.GvColSecurityIdentifier.Visible = True
        Me.GvColSecurityIdentifier.VisibleIndex = 7
        '
        'GvColBuySellCoverShortFlag
        '
        Me.GvColBuySellCoverShortFlag.Caption = "BuySellCoverShortFlag"
        Me.GvColBuySellCoverShortFlag.FieldName = "BuySellCoverShortFlag"
        Me.GvColBuySellCoverShortFlag.Name = "GvColBuySellCoverShortFlag"
        Me.GvColBuySellCoverShortFlag.Visible = True
        Me.GvColBuySellCoverShortFlag.VisibleIndex = 8
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "TradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 9
        '
        'GvColSettlementDate
        '
        Me.GvColSettlementDate.Caption = "SettlementDate"
        Me.GvColSettlementDate.FieldName = "SettlementDate"
        Me.GvColSettlementDate.Name = "GvColSettlementDate"
        Me.GvColSettlementDate.Visible = True
        Me.GvColSettlementDate.VisibleIndex = 10
        '
        'GvColPrice
        '
        Me.GvColPrice.Caption = "Price"
        Me.GvColPrice.FieldName = "Price"
        Me.GvColPrice.Name = "GvColPrice"
        Me.GvColPrice.Visible = True
        Me.GvColPrice.VisibleIndex = 11
        '
        'GvColYield
        '
        Me.GvColYield.Caption = "Yield"
        Me.GvColYield.FieldName = "Yield"
        Me.GvColYield.Name = "GvColYield"
        Me.GvColYield.Visible = True
        Me.GvColYield.VisibleIndex = 12
        '
        'GvColTradeAmount
        '
        Me.GvColTradeAmount.Caption = "TradeAmount"
        Me.GvColTradeAmount.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTradeAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTradeAmount.FieldName = "TradeAmount"
        Me.GvColTradeAmount.Name = "GvColTradeAmount"
        Me.GvColTradeAmount.Visible = True
        Me.GvColTradeAmount.VisibleIndex = 13
        '
        'GvColCustomerAccountCounterParty
        '
        Me.GvColCustomerAccountCounterParty.Caption = "CustomerAccountCounterParty"
        Me.GvColCustomerAccountCounterParty.FieldName = "CustomerAccountCounterParty"
        Me.GvColCustomerAccountCounterParty.Name = "GvColCustomerAccountCounterParty"
        Me.GvColCustomerAccountCounterParty.Visible = True
        Me.GvColCustomerAccountCounterParty.VisibleIndex = 14
        '
        'GvColSettlementAmount
        '
        Me.GvColSettlementAmount.Caption = "SettlementAmount"
        Me.GvColSettlementAmount.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSettlementAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSettlementAmount.FieldName = "SettlementAmount"
        Me.GvColSettlementAmount.Name = "GvColSettlementAmount"
        Me.GvColSettlementAmount.Visible = True
        Me.GvColSettlementAmount.VisibleIndex = 15
        '
        'GvColAccruedInterestRepoInterest
        '
        Me.GvColAccruedInterestRepoInterest.Caption = "AccruedInterestRepoInterest"
        Me.GvColAccruedInterestRepoInterest.FieldName = "AccruedInterestRepoInterest"
        Me.GvColAccruedInterestRepoInterest.Name = "GvColAccruedInterestRepoInterest"
        Me.GvColAccruedInterestRepoInterest.Visible = True
        Me.GvColAccruedInterestRepoInterest.VisibleIndex = 16
        '
        'GvColSettlementCurrencyRate
        '
        Me.GvColSettlementCurrencyRate.Caption = "SettlementCurrencyRate"
        Me.GvColSettlementCurrencyRate.FieldName = "SettlementCurrencyRate"
        Me.GvColSettlementCurrencyRate.Name = "GvColSettlementCurrencyRate"
        Me.GvColSettlementCurrencyRate.Visible = True
        Me.GvColSettlementCurrencyRate.VisibleIndex = 17
        '
        'GvColSeriesExchangeCode
        '
        Me.GvColSeriesExchangeCode.Caption = "SeriesExchangeCode"
        Me.GvColSeriesExchangeCode.FieldName = "SeriesExchangeCode"
        Me.GvColSeriesExchangeCode.Name = "GvColSeriesExchangeCode"
        Me.GvColSeriesExchangeCode.Visible = True
        Me.GvColSeriesExchangeCode.VisibleIndex = 18
        '
        'GvColTicker
        '
        Me.GvColTicker.Caption = "Ticker"
        Me.GvColTicker.FieldName = "Ticker"
        Me.GvColTicker.Name = "GvColTicker"
        Me.GvColTicker.Visible = True
        Me.GvColTicker.VisibleIndex = 19
        '
        'GvColCouponStrikePrice
        '
        Me.GvColCouponStrikePrice.Caption = "CouponStrikePrice"
        Me.GvColCouponStrikePrice.FieldName = "CouponStrikePrice"
        Me.GvColCouponStrikePrice.Name = "GvColCouponStrikePrice"
        Me.GvColCouponStrikePrice.Visible = True
        Me.GvColCouponStrikePrice.VisibleIndex = 20
        '
        'GvColSettlementCurrencyISOCode
        '
        Me.GvColSettlementCurrencyISOCode.Caption = "SettlementCurrencyISOCode"
        Me.GvColSettlementCurrencyISOCode.FieldName = "SettlementCurrencyISOCode"
        Me.GvColSettlementCurrencyISOCode.Name = "GvColSettlementCurrencyISOCode"
        Me.GvColSettlementCurrencyISOCode.Visible = True
        Me.GvColSettlementCurrencyISOCode.VisibleIndex = 21
        '
        'GvColMaturityDateExpirationDate
        '
        Me.GvColMaturityDateExpirationDate.Caption = "MaturityDateExpirationDate"
        Me.GvColMaturityDateExpirationDate.FieldName = "MaturityDateExpirationDate"
        Me.GvColMaturityDateExpirationDate.Name = "GvColMaturityDateExpirationDate"
        Me.GvColMaturityDateExpirationDate.Visible = True
        Me.GvColMaturityDateExpirationDate.VisibleIndex = 22
        '
        'GvColDaysToMaturity
        '
        Me.GvColDaysToMaturity.Caption = "DaysToMaturity"
        Me.GvColDaysToMaturity.FieldName = "DaysToMaturity"
        Me.GvColDaysToMaturity.Name = "GvColDaysToMaturity"
        Me.GvColDaysToMaturity.Visible = True
        Me.GvColDaysToMaturity.VisibleIndex = 23
        '
        'GvColPrincipalLoanAmount
        '
        Me.GvColPrincipalLoanAmount.Caption = "PrincipalLoanAmount"
        Me.GvColPrincipalLoanAmount.DisplayFormat.FormatString = "{0:n}"
        Me.GvColPrincipalLoanAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPrincipalLoanAmount.FieldName = "PrincipalLoanAmount"
        Me.GvColPrincipalLoanAmount.Name = "GvColPrincipalLoanAmount"
        Me.GvColPrincipalLoanAmount.Visible = True
        Me.GvColPrincipalLoanAmount.VisibleIndex = 24
        '
        'GvColTransactionCosts_Id
        '
        Me.GvColTransactionCosts_Id.Caption = "TransactionCosts_Id"
        Me.GvColTransactionCosts_Id.FieldName = "TransactionCosts_Id"
        Me.GvColTransactionCosts_Id.Name = "GvColTransactionCosts_Id"
        Me.GvColTransactionCosts_Id.Visible = True
        Me.GvColTransactionCosts_Id.VisibleIndex = 25
        '
        'GvColType
        '
        Me.GvColType.Caption = "Type"
        Me.GvColType.FieldName = "Type"
        Me.GvColType.Name = "GvColType"
        Me.GvColType.Visible = True
        Me.GvColType.VisibleIndex = 26
        '
        'GvColMasterTicketNumber
        '
        Me.GvColMasterTicketNumber.Caption = "MasterTicketNumber"
        Me.GvColMasterTicketNumber.FieldName = "MasterTicketNumber"
        Me.GvColMasterTicketNumber.Name = "GvColMasterTicketNumber"
        Me.GvColMasterTicketNumber.Visible = True
        Me.GvColMasterTicketNumber.VisibleIndex = 27
        '
        'GvColTransactionType
        '
        Me.GvColTransactionType.Caption = "TransactionType"
        Me.GvColTransactionType.FieldName = "TransactionType"
        Me.GvColTransactionType.Name = "GvColTransactionType"
        Me.GvColTransactionType.Visible = True
        Me.GvColTransactionType.VisibleIndex = 28
        '
        'GvColSalespersonLogin
        '
        Me.GvColSalespersonLogin.Caption = "SalespersonLogin"
        Me.GvColSalespersonLogin.FieldName = "SalespersonLogin"
        Me.GvColSalespersonLogin.Name = "GvColSalespersonLogin"
        Me.GvColSalespersonLogin.Visible = True
        Me.GvColSalespersonLogin.VisibleIndex = 29
        '
        'FormBloombergAIMReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 729)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormBloombergAIMReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormBloombergAIMReport"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.DtBizDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtBizDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtBizDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblBizDate As System.Windows.Forms.Label
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GvColBatchID As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTradeFeed_ID As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTransactionNumber As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSecurityProductKey As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColAsOfTradeDate As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColRecordType As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTraderAccountName As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSecurityIdentifier As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColBuySellCoverShortFlag As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSettlementDate As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColPrice As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColYield As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTradeAmount As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColCustomerAccountCounterParty As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSettlementAmount As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColAccruedInterestRepoInterest As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSettlementCurrencyRate As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSeriesExchangeCode As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTicker As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColCouponStrikePrice As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColSettlementCurrencyISOCode As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColMaturityDateExpirationDate As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColDaysToMaturity As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColPrincipalLoanAmount As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTransactionCosts_Id As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColType As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColMasterTicketNumber As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColTransactionType As DevExpress.XtraGrid.Columns.GridColumn

    Friend WithEvents GvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUploadTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalespersonLogin As DevExpress.XtraGrid.Columns.GridColumn
End Class
