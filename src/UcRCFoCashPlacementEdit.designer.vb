Partial Class UcRCFoCashPlacementEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterestDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRolloverFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCshAccVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcFoCashPlacementEdit = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPlacementDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblFI = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnGlobalLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtPlacement = New DevExpress.XtraEditors.TextEdit()
        Me.txtIW = New DevExpress.XtraEditors.TextEdit()
        Me.txtCount = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcFoCashPlacementEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcFoCashPlacementEdit.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtPlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.FieldName = "Breach"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'GvSelect
        '
        Me.GvSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSelect.AppearanceHeader.Options.UseFont = True
        Me.GvSelect.Caption = "GvSelect"
        Me.GvSelect.FieldName = "Selection"
        Me.GvSelect.MinWidth = 50
        Me.GvSelect.Name = "GvSelect"
        Me.GvSelect.OptionsColumn.FixedWidth = True
        Me.GvSelect.Visible = True
        Me.GvSelect.VisibleIndex = 0
        Me.GvSelect.Width = 50
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.GridControl1
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Location = New System.Drawing.Point(2, 23)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1296, 317)
        Me.GridControl1.TabIndex = 14
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvSelect, Me.GvTranID, Me.GvFund, Me.GvFundName, Me.GvSettCurrency, Me.GvPrinciple, Me.GvInterest, Me.GvInjectionWithdrawal, Me.GvTotalPlacement, Me.GvCashAvailable, Me.GvBankBalance, Me.GvTenor, Me.GvRate, Me.GvInterestDue, Me.GvPlacementType, Me.GvFinancialInstitution, Me.GvFIDealer, Me.GvBankAccount, Me.GvPlaceDate, Me.GvMaturityDate, Me.GvRolloverFlag, Me.GvCshAccVal, Me.GvRemark, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn4, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn17
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GvTranID
        '
        Me.GvTranID.Caption = "GvTranID"
        Me.GvTranID.FieldName = "qCshTrnID"
        Me.GvTranID.MinWidth = 100
        Me.GvTranID.Name = "GvTranID"
        Me.GvTranID.OptionsColumn.AllowEdit = False
        Me.GvTranID.OptionsColumn.FixedWidth = True
        Me.GvTranID.Width = 100
        '
        'GvFund
        '
        Me.GvFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFund.AppearanceHeader.Options.UseFont = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 100
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowEdit = False
        Me.GvFund.OptionsColumn.FixedWidth = True
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 1
        Me.GvFund.Width = 100
        '
        'GvFundName
        '
        Me.GvFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFundName.AppearanceHeader.Options.UseFont = True
        Me.GvFundName.Caption = "GvFundName"
        Me.GvFundName.FieldName = "FundName"
        Me.GvFundName.MinWidth = 150
        Me.GvFundName.Name = "GvFundName"
        Me.GvFundName.OptionsColumn.AllowEdit = False
        Me.GvFundName.OptionsColumn.FixedWidth = True
        Me.GvFundName.Visible = True
        Me.GvFundName.VisibleIndex = 2
        Me.GvFundName.Width = 250
        '
        'GvSettCurrency
        '
        Me.GvSettCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSettCurrency.AppearanceHeader.Options.UseFont = True
        Me.GvSettCurrency.Caption = "GvSettCurrency"
        Me.GvSettCurrency.FieldName = "SettCurrency"
        Me.GvSettCurrency.Name = "GvSettCurrency"
        Me.GvSettCurrency.OptionsColumn.AllowEdit = False
        Me.GvSettCurrency.Visible = True
        Me.GvSettCurrency.VisibleIndex = 3
        '
        'GvPrinciple
        '
        Me.GvPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPrinciple.AppearanceHeader.Options.UseFont = True
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "MaturityPrinciple"
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPrinciple.OptionsColumn.FixedWidth = True
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 4
        Me.GvPrinciple.Width = 100
        '
        'GvInterest
        '
        Me.GvInterest.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInterest.AppearanceHeader.Options.UseFont = True
        Me.GvInterest.Caption = "GvInterest"
        Me.GvInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterest.FieldName = "InterestRM"
        Me.GvInterest.Name = "GvInterest"
        Me.GvInterest.OptionsColumn.AllowEdit = False
        Me.GvInterest.OptionsColumn.FixedWidth = True
        Me.GvInterest.Visible = True
        Me.GvInterest.VisibleIndex = 5
        '
        'GvInjectionWithdrawal
        '
        Me.GvInjectionWithdrawal.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvInjectionWithdrawal.AppearanceCell.Options.UseBackColor = True
        Me.GvInjectionWithdrawal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInjectionWithdrawal.AppearanceHeader.Options.UseFont = True
        Me.GvInjectionWithdrawal.Caption = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInjectionWithdrawal.FieldName = "Injection"
        Me.GvInjectionWithdrawal.Name = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.OptionsColumn.FixedWidth = True
        Me.GvInjectionWithdrawal.Visible = True
        Me.GvInjectionWithdrawal.VisibleIndex = 6
        Me.GvInjectionWithdrawal.Width = 100
        '
        'GvTotalPlacement
        '
        Me.GvTotalPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTotalPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvTotalPlacement.Caption = "GvTotalPlacement"
        Me.GvTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPlacement.FieldName = "Total"
        Me.GvTotalPlacement.MinWidth = 100
        Me.GvTotalPlacement.Name = "GvTotalPlacement"
        Me.GvTotalPlacement.OptionsColumn.AllowEdit = False
        Me.GvTotalPlacement.OptionsColumn.FixedWidth = True
        Me.GvTotalPlacement.Visible = True
        Me.GvTotalPlacement.VisibleIndex = 7
        Me.GvTotalPlacement.Width = 100
        '
        'GvCashAvailable
        '
        Me.GvCashAvailable.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCashAvailable.AppearanceHeader.Options.UseFont = True
        Me.GvCashAvailable.Caption = "GvCashAvailable"
        Me.GvCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashAvailable.FieldName = "TotalCashAvailable"
        Me.GvCashAvailable.MinWidth = 100
        Me.GvCashAvailable.Name = "GvCashAvailable"
        Me.GvCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable.OptionsColumn.FixedWidth = True
        Me.GvCashAvailable.Visible = True
        Me.GvCashAvailable.VisibleIndex = 8
        Me.GvCashAvailable.Width = 100
        '
        'GvBankBalance
        '
        Me.GvBankBalance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankBalance.AppearanceHeader.Options.UseFont = True
        Me.GvBankBalance.Caption = "GvBankBalance"
        Me.GvBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvBankBalance.FieldName = "CashLeft"
        Me.GvBankBalance.Name = "GvBankBalance"
        Me.GvBankBalance.OptionsColumn.AllowEdit = False
        Me.GvBankBalance.OptionsColumn.FixedWidth = True
        Me.GvBankBalance.Visible = True
        Me.GvBankBalance.VisibleIndex = 9
        Me.GvBankBalance.Width = 100
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenor"
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.OptionsColumn.FixedWidth = True
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 10
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.FieldName = "RateStr"
        Me.GvRate.MinWidth = 75
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.FixedWidth = True
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 11
        '
        'GvInterestDue
        '
        Me.GvInterestDue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInterestDue.AppearanceHeader.Options.UseFont = True
        Me.GvInterestDue.Caption = "GvInterestDue"
        Me.GvInterestDue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInterestDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInterestDue.FieldName = "InterestDue"
        Me.GvInterestDue.Name = "GvInterestDue"
        Me.GvInterestDue.OptionsColumn.AllowEdit = False
        Me.GvInterestDue.OptionsColumn.FixedWidth = True
        Me.GvInterestDue.Visible = True
        Me.GvInterestDue.VisibleIndex = 12
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "qCshType"
        Me.GvPlacementType.MinWidth = 100
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.FixedWidth = True
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 13
        Me.GvPlacementType.Width = 100
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "qCPCode"
        Me.GvFinancialInstitution.MinWidth = 120
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.FixedWidth = True
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 14
        Me.GvFinancialInstitution.Width = 120
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.MinWidth = 75
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.OptionsColumn.FixedWidth = True
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 15
        '
        'GvBankAccount
        '
        Me.GvBankAccount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvBankAccount.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAccount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAccount.AppearanceHeader.Options.UseFont = True
        Me.GvBankAccount.Caption = "GvBankAccount"
        Me.GvBankAccount.FieldName = "SourceBankAccNo"
        Me.GvBankAccount.Name = "GvBankAccount"
        Me.GvBankAccount.OptionsColumn.FixedWidth = True
        Me.GvBankAccount.Visible = True
        Me.GvBankAccount.VisibleIndex = 16
        Me.GvBankAccount.Width = 100
        '
        'GvPlaceDate
        '
        Me.GvPlaceDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvPlaceDate.AppearanceCell.Options.UseBackColor = True
        Me.GvPlaceDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlaceDate.AppearanceHeader.Options.UseFont = True
        Me.GvPlaceDate.Caption = "GvPlaceDate"
        Me.GvPlaceDate.FieldName = "TradeDate"
        Me.GvPlaceDate.MinWidth = 75
        Me.GvPlaceDate.Name = "GvPlaceDate"
        Me.GvPlaceDate.OptionsColumn.FixedWidth = True
        Me.GvPlaceDate.Visible = True
        Me.GvPlaceDate.VisibleIndex = 17
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "MaturityDate"
        Me.GvMaturityDate.MinWidth = 75
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.OptionsColumn.FixedWidth = True
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 18
        '
        'GvRolloverFlag
        '
        Me.GvRolloverFlag.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRolloverFlag.AppearanceCell.Options.UseBackColor = True
        Me.GvRolloverFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvRolloverFlag.AppearanceHeader.Options.UseFont = True
        Me.GvRolloverFlag.Caption = "GvRolloverFlag"
        Me.GvRolloverFlag.FieldName = "RolloverFlag"
        Me.GvRolloverFlag.MinWidth = 21
        Me.GvRolloverFlag.Name = "GvRolloverFlag"
        Me.GvRolloverFlag.Visible = True
        Me.GvRolloverFlag.VisibleIndex = 19
        Me.GvRolloverFlag.Width = 93
        '
        'GvCshAccVal
        '
        Me.GvCshAccVal.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvCshAccVal.AppearanceCell.Options.UseBackColor = True
        Me.GvCshAccVal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvCshAccVal.AppearanceHeader.Options.UseFont = True
        Me.GvCshAccVal.Caption = "GvCshAccVal"
        Me.GvCshAccVal.FieldName = "FoCshAccruedValuationDesc"
        Me.GvCshAccVal.Name = "GvCshAccVal"
        Me.GvCshAccVal.Visible = True
        Me.GvCshAccVal.VisibleIndex = 20
        '
        'GvRemark
        '
        Me.GvRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRemark.AppearanceCell.Options.UseBackColor = True
        Me.GvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRemark.AppearanceHeader.Options.UseFont = True
        Me.GvRemark.Caption = "GvRemark"
        Me.GvRemark.FieldName = "Remarks"
        Me.GvRemark.MinWidth = 100
        Me.GvRemark.Name = "GvRemark"
        Me.GvRemark.Visible = True
        Me.GvRemark.VisibleIndex = 21
        Me.GvRemark.Width = 100
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.FieldName = "Approved"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "GridColumn19"
        Me.GridColumn19.FieldName = "Notes"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "RolloverFlag"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "qIssuerGrpCode"
        Me.GridColumn27.Name = "GridColumn27"
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "qIssuerCode"
        Me.GridColumn28.Name = "GridColumn28"
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "GridColumn29"
        Me.GridColumn29.FieldName = "qStockCode"
        Me.GridColumn29.Name = "GridColumn29"
        '
        'GcFoCashPlacementEdit
        '
        Me.GcFoCashPlacementEdit.Controls.Add(Me.PanelControl1)
        Me.GcFoCashPlacementEdit.Controls.Add(Me.PanelControl2)
        Me.GcFoCashPlacementEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcFoCashPlacementEdit.Location = New System.Drawing.Point(0, 0)
        Me.GcFoCashPlacementEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.GcFoCashPlacementEdit.Name = "GcFoCashPlacementEdit"
        Me.GcFoCashPlacementEdit.Size = New System.Drawing.Size(1300, 128)
        Me.GcFoCashPlacementEdit.TabIndex = 13
        Me.GcFoCashPlacementEdit.Text = "GcFoCashPlacementEdit"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblCurrency)
        Me.PanelControl1.Controls.Add(Me.CmbCurrency)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.lblPlacementDate)
        Me.PanelControl1.Controls.Add(Me.CmbFI)
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Controls.Add(Me.lblFI)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Controls.Add(Me.dtMaturityDate)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(429, 103)
        Me.PanelControl1.TabIndex = 65
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(24, 76)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 81
        Me.lblCurrency.Text = "lblCurrency"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(139, 73)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Financial Institution"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Financial Institution."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.PopupWidth = 350
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(150, 20)
        Me.CmbCurrency.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnLoadAll)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(316, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(113, 103)
        Me.PanelControl3.TabIndex = 74
        '
        'btnLoadAll
        '
        Me.btnLoadAll.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(7, 16)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(99, 75)
        Me.btnLoadAll.TabIndex = 4
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'lblPlacementDate
        '
        Me.lblPlacementDate.Location = New System.Drawing.Point(24, 10)
        Me.lblPlacementDate.Name = "lblPlacementDate"
        Me.lblPlacementDate.Size = New System.Drawing.Size(82, 13)
        Me.lblPlacementDate.TabIndex = 60
        Me.lblPlacementDate.Text = "lblPlacementDate"
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(139, 51)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Financial Institution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Financial Institution."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 350
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem4.Text = "Financial Institution"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Key In and Press ""Enter"""
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbFI.SuperTip = SuperToolTip4
        Me.CmbFI.TabIndex = 2
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(24, 32)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 1
        Me.lblFund.Text = "lblFund"
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(24, 54)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 62
        Me.lblFI.Text = "lblFI"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(139, 29)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem5.Text = "Fund Code"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem6.Text = "Fund Code"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please Key in Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.cmbFundCode.SuperTip = SuperToolTip6
        Me.cmbFundCode.TabIndex = 1
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.AllowDrop = True
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(139, 7)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.AllowFocused = False
        Me.dtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMaturityDate.Size = New System.Drawing.Size(100, 20)
        ToolTipTitleItem7.Text = "Maturity Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Please select the Maturity Date."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.dtMaturityDate.SuperTip = SuperToolTip7
        Me.dtMaturityDate.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnGlobalLimit)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Controls.Add(Me.btnDelete)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(951, 23)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(347, 103)
        Me.PanelControl2.TabIndex = 64
        '
        'btnGlobalLimit
        '
        Me.btnGlobalLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGlobalLimit.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.List
        Me.btnGlobalLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGlobalLimit.Location = New System.Drawing.Point(50, 16)
        Me.btnGlobalLimit.Name = "btnGlobalLimit"
        Me.btnGlobalLimit.Size = New System.Drawing.Size(99, 75)
        ToolTipTitleItem2.Text = "Save Cash Flow"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Save today cash flow."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnGlobalLimit.SuperTip = SuperToolTip2
        Me.btnGlobalLimit.TabIndex = 75
        Me.btnGlobalLimit.Text = "Global Limit"
        Me.btnGlobalLimit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnGlobalLimit.Visible = False
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(149, 16)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 75)
        Me.btnSave.TabIndex = 74
        Me.btnSave.Text = "btnSave"
        Me.btnSave.ToolTip = "Send transactions to server"
        Me.btnSave.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Delete
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(248, 16)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(99, 75)
        Me.btnDelete.TabIndex = 71
        Me.btnDelete.Text = "btnDelete"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtPlacement)
        Me.GroupControl1.Controls.Add(Me.txtIW)
        Me.GroupControl1.Controls.Add(Me.txtCount)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 470)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1300, 62)
        Me.GroupControl1.TabIndex = 17
        Me.GroupControl1.Text = "Summary For Selected Placement"
        '
        'txtPlacement
        '
        Me.txtPlacement.EditValue = ""
        Me.txtPlacement.Location = New System.Drawing.Point(778, 27)
        Me.txtPlacement.Name = "txtPlacement"
        Me.txtPlacement.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlacement.Properties.Appearance.Options.UseFont = True
        Me.txtPlacement.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPlacement.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPlacement.Properties.DisplayFormat.FormatString = "N2"
        Me.txtPlacement.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPlacement.Properties.EditFormat.FormatString = "N2"
        Me.txtPlacement.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPlacement.Size = New System.Drawing.Size(184, 22)
        Me.txtPlacement.TabIndex = 87
        '
        'txtIW
        '
        Me.txtIW.EditValue = ""
        Me.txtIW.Location = New System.Drawing.Point(395, 27)
        Me.txtIW.Name = "txtIW"
        Me.txtIW.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIW.Properties.Appearance.Options.UseFont = True
        Me.txtIW.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIW.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIW.Properties.DisplayFormat.FormatString = "N2"
        Me.txtIW.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIW.Properties.EditFormat.FormatString = "N2"
        Me.txtIW.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIW.Size = New System.Drawing.Size(184, 22)
        Me.txtIW.TabIndex = 86
        '
        'txtCount
        '
        Me.txtCount.EditValue = ""
        Me.txtCount.Location = New System.Drawing.Point(99, 27)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCount.Properties.Appearance.Options.UseFont = True
        Me.txtCount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCount.Size = New System.Drawing.Size(60, 22)
        Me.txtCount.TabIndex = 85
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(657, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl3.TabIndex = 84
        Me.LabelControl3.Text = "Total Placement :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(217, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(159, 13)
        Me.LabelControl2.TabIndex = 83
        Me.LabelControl2.Text = "Total Injection/Withdrawal :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(38, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl1.TabIndex = 82
        Me.LabelControl1.Text = "Count :"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 128)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1300, 342)
        Me.GroupControl2.TabIndex = 18
        Me.GroupControl2.Text = "Placement Details"
        '
        'UcRCFoCashPlacementEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GcFoCashPlacementEdit)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UcRCFoCashPlacementEdit"
        Me.Size = New System.Drawing.Size(1300, 532)
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcFoCashPlacementEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcFoCashPlacementEdit.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtPlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
