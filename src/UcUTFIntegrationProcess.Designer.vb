<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFIntegrationProcess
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.grpMsg = New DevExpress.XtraEditors.GroupControl()
        Me.mmWarning = New DevExpress.XtraEditors.MemoEdit()
        Me.xtcIntegration = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpOP = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcOP = New DevExpress.XtraGrid.GridControl()
        Me.gvOP = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAltUTFCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitsCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitsReinvest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitsRedeem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnitsBonus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEqualCreditUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccContRedeemUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDollarCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDollarReinvest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDollarRedeem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDollarBonus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEqualCreditAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccContRedeemAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPerfFeePayableAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFlagUnitBonus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnGenExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.grpOPCrCn = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbUTFProcessGrp = New FendarenControls.FendarenLookUpEdit()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbUTFUniverse = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dvpCRCN = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pHeader.SuspendLayout()
        CType(Me.PicLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMsg.SuspendLayout()
        CType(Me.mmWarning.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcIntegration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcIntegration.SuspendLayout()
        Me.xtpOP.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpOPCrCn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOPCrCn.SuspendLayout()
        CType(Me.CmbUTFProcessGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbUTFUniverse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCRCN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicLogo)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1097, 66)
        Me.pHeader.TabIndex = 7
        '
        'PicLogo
        '
        Me.PicLogo.EditValue = My.Resources.Resources.ProcessUnitPricing
        Me.PicLogo.Location = New System.Drawing.Point(50, 2)
        Me.PicLogo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Properties.AllowFocused = False
        Me.PicLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicLogo.Properties.Appearance.Options.UseBackColor = True
        Me.PicLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicLogo.Size = New System.Drawing.Size(59, 60)
        Me.PicLogo.TabIndex = 4
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(124, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(191, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Unit Registry Integration Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(124, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(154, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Integration Screen"
        '
        'grpMsg
        '
        Me.grpMsg.Controls.Add(Me.mmWarning)
        Me.grpMsg.Dock = System.Windows.Forms.DockStyle.Right
        Me.grpMsg.Location = New System.Drawing.Point(736, 66)
        Me.grpMsg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpMsg.Name = "grpMsg"
        Me.grpMsg.Size = New System.Drawing.Size(361, 665)
        Me.grpMsg.TabIndex = 25
        Me.grpMsg.Text = "Message(s)"
        '
        'mmWarning
        '
        Me.mmWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mmWarning.Location = New System.Drawing.Point(2, 28)
        Me.mmWarning.Name = "mmWarning"
        Me.mmWarning.Size = New System.Drawing.Size(357, 635)
        Me.mmWarning.TabIndex = 0
        '
        'xtcIntegration
        '
        Me.xtcIntegration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcIntegration.Location = New System.Drawing.Point(0, 66)
        Me.xtcIntegration.Name = "xtcIntegration"
        Me.xtcIntegration.SelectedTabPage = Me.xtpOP
        Me.xtcIntegration.Size = New System.Drawing.Size(736, 665)
        Me.xtcIntegration.TabIndex = 26
        Me.xtcIntegration.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpOP})
        '
        'xtpOP
        '
        Me.xtpOP.Controls.Add(Me.GroupControl1)
        Me.xtpOP.Controls.Add(Me.grpOPCrCn)
        Me.xtpOP.Name = "xtpOP"
        Me.xtpOP.Size = New System.Drawing.Size(734, 637)
        Me.xtpOP.Text = "OnePortfolio"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.gcOP)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 186)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(734, 451)
        Me.GroupControl1.TabIndex = 53
        Me.GroupControl1.Text = "Creation and Redemption Details"
        '
        'gcOP
        '
        Me.gcOP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOP.Location = New System.Drawing.Point(2, 28)
        Me.gcOP.MainView = Me.gvOP
        Me.gcOP.Name = "gcOP"
        Me.gcOP.Size = New System.Drawing.Size(730, 359)
        Me.gcOP.TabIndex = 4
        Me.gcOP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOP})
        '
        'gvOP
        '
        Me.gvOP.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccValueDate, Me.gccStockCode, Me.gccAltUTFCode, Me.gccSettleDate, Me.gccUnitsCreated, Me.gccUnitsReinvest, Me.gccUnitsRedeem, Me.gccUnitsBonus, Me.gccEqualCreditUnit, Me.gccContRedeemUnit, Me.gccDollarCreated, Me.gccDollarReinvest, Me.gccDollarRedeem, Me.gccDollarBonus, Me.gccEqualCreditAmt, Me.gccContRedeemAmt, Me.gccPerfFeePayableAmt, Me.gccFlagUnitBonus})
        Me.gvOP.FixedLineWidth = 3
        Me.gvOP.GridControl = Me.gcOP
        Me.gvOP.Name = "gvOP"
        Me.gvOP.OptionsCustomization.AllowGroup = False
        Me.gvOP.OptionsEditForm.PopupEditFormWidth = 622
        Me.gvOP.OptionsView.ColumnAutoWidth = False
        Me.gvOP.OptionsView.ShowGroupPanel = False
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 25
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.ReadOnly = True
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 0
        Me.gccValueDate.Width = 94
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 25
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 1
        Me.gccStockCode.Width = 94
        '
        'gccAltUTFCode
        '
        Me.gccAltUTFCode.Caption = "Alt. UTFCode"
        Me.gccAltUTFCode.FieldName = "AltUTFCode"
        Me.gccAltUTFCode.MinWidth = 25
        Me.gccAltUTFCode.Name = "gccAltUTFCode"
        Me.gccAltUTFCode.OptionsColumn.ReadOnly = True
        Me.gccAltUTFCode.Visible = True
        Me.gccAltUTFCode.VisibleIndex = 2
        Me.gccAltUTFCode.Width = 94
        '
        'gccSettleDate
        '
        Me.gccSettleDate.Caption = "Settle Date"
        Me.gccSettleDate.FieldName = "SettleDate"
        Me.gccSettleDate.MinWidth = 25
        Me.gccSettleDate.Name = "gccSettleDate"
        Me.gccSettleDate.OptionsColumn.ReadOnly = True
        Me.gccSettleDate.Visible = True
        Me.gccSettleDate.VisibleIndex = 3
        Me.gccSettleDate.Width = 94
        '
        'gccUnitsCreated
        '
        Me.gccUnitsCreated.Caption = "Units Created"
        Me.gccUnitsCreated.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccUnitsCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitsCreated.FieldName = "UnitsCreated"
        Me.gccUnitsCreated.MinWidth = 25
        Me.gccUnitsCreated.Name = "gccUnitsCreated"
        Me.gccUnitsCreated.Visible = True
        Me.gccUnitsCreated.VisibleIndex = 4
        Me.gccUnitsCreated.Width = 94
        '
        'gccUnitsReinvest
        '
        Me.gccUnitsReinvest.Caption = "Units Reinvest"
        Me.gccUnitsReinvest.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccUnitsReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitsReinvest.FieldName = "UnitsReinvest"
        Me.gccUnitsReinvest.MinWidth = 25
        Me.gccUnitsReinvest.Name = "gccUnitsReinvest"
        Me.gccUnitsReinvest.Visible = True
        Me.gccUnitsReinvest.VisibleIndex = 5
        Me.gccUnitsReinvest.Width = 94
        '
        'gccUnitsRedeem
        '
        Me.gccUnitsRedeem.Caption = "Units Redeem"
        Me.gccUnitsRedeem.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccUnitsRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitsRedeem.FieldName = "UnitsRedeem"
        Me.gccUnitsRedeem.MinWidth = 25
        Me.gccUnitsRedeem.Name = "gccUnitsRedeem"
        Me.gccUnitsRedeem.Visible = True
        Me.gccUnitsRedeem.VisibleIndex = 6
        Me.gccUnitsRedeem.Width = 94
        '
        'gccUnitsBonus
        '
        Me.gccUnitsBonus.Caption = "Units Bonus"
        Me.gccUnitsBonus.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.gccUnitsBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnitsBonus.FieldName = "UnitsBonus"
        Me.gccUnitsBonus.MinWidth = 25
        Me.gccUnitsBonus.Name = "gccUnitsBonus"
        Me.gccUnitsBonus.Visible = True
        Me.gccUnitsBonus.VisibleIndex = 7
        Me.gccUnitsBonus.Width = 94
        '
        'gccEqualCreditUnit
        '
        Me.gccEqualCreditUnit.Caption = "Equal. Credit Unit"
        Me.gccEqualCreditUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEqualCreditUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEqualCreditUnit.FieldName = "EqualCreditUnit"
        Me.gccEqualCreditUnit.MinWidth = 23
        Me.gccEqualCreditUnit.Name = "gccEqualCreditUnit"
        Me.gccEqualCreditUnit.Visible = True
        Me.gccEqualCreditUnit.VisibleIndex = 8
        '
        'gccContRedeemUnit
        '
        Me.gccContRedeemUnit.Caption = "Contingent Redeem Unit"
        Me.gccContRedeemUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccContRedeemUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccContRedeemUnit.FieldName = "ContRedeemUnit"
        Me.gccContRedeemUnit.MinWidth = 23
        Me.gccContRedeemUnit.Name = "gccContRedeemUnit"
        Me.gccContRedeemUnit.Visible = True
        Me.gccContRedeemUnit.VisibleIndex = 9
        '
        'gccDollarCreated
        '
        Me.gccDollarCreated.Caption = "Dollar Created"
        Me.gccDollarCreated.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDollarCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDollarCreated.FieldName = "DollarCreated"
        Me.gccDollarCreated.MinWidth = 25
        Me.gccDollarCreated.Name = "gccDollarCreated"
        Me.gccDollarCreated.Visible = True
        Me.gccDollarCreated.VisibleIndex = 10
        Me.gccDollarCreated.Width = 94
        '
        'gccDollarReinvest
        '
        Me.gccDollarReinvest.Caption = "Dollar Reinvest"
        Me.gccDollarReinvest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDollarReinvest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDollarReinvest.FieldName = "DollarReinvest"
        Me.gccDollarReinvest.MinWidth = 25
        Me.gccDollarReinvest.Name = "gccDollarReinvest"
        Me.gccDollarReinvest.Visible = True
        Me.gccDollarReinvest.VisibleIndex = 11
        Me.gccDollarReinvest.Width = 94
        '
        'gccDollarRedeem
        '
        Me.gccDollarRedeem.Caption = "Dollar Redeem"
        Me.gccDollarRedeem.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDollarRedeem.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDollarRedeem.FieldName = "DollarRedeem"
        Me.gccDollarRedeem.MinWidth = 25
        Me.gccDollarRedeem.Name = "gccDollarRedeem"
        Me.gccDollarRedeem.Visible = True
        Me.gccDollarRedeem.VisibleIndex = 12
        Me.gccDollarRedeem.Width = 94
        '
        'gccDollarBonus
        '
        Me.gccDollarBonus.Caption = "Dollar Bonus"
        Me.gccDollarBonus.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccDollarBonus.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDollarBonus.FieldName = "DollarBonus"
        Me.gccDollarBonus.MinWidth = 25
        Me.gccDollarBonus.Name = "gccDollarBonus"
        Me.gccDollarBonus.Visible = True
        Me.gccDollarBonus.VisibleIndex = 13
        Me.gccDollarBonus.Width = 94
        '
        'gccEqualCreditAmt
        '
        Me.gccEqualCreditAmt.Caption = "Equal. Credit Amt"
        Me.gccEqualCreditAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEqualCreditAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEqualCreditAmt.FieldName = "EqualCreditAmt"
        Me.gccEqualCreditAmt.MinWidth = 23
        Me.gccEqualCreditAmt.Name = "gccEqualCreditAmt"
        Me.gccEqualCreditAmt.Visible = True
        Me.gccEqualCreditAmt.VisibleIndex = 14
        '
        'gccContRedeemAmt
        '
        Me.gccContRedeemAmt.Caption = "Contingent Redeem Amt"
        Me.gccContRedeemAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccContRedeemAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccContRedeemAmt.FieldName = "ContRedeemAmt"
        Me.gccContRedeemAmt.MinWidth = 23
        Me.gccContRedeemAmt.Name = "gccContRedeemAmt"
        Me.gccContRedeemAmt.Visible = True
        Me.gccContRedeemAmt.VisibleIndex = 15
        '
        'gccPerfFeePayableAmt
        '
        Me.gccPerfFeePayableAmt.Caption = "Performance Fee"
        Me.gccPerfFeePayableAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPerfFeePayableAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPerfFeePayableAmt.FieldName = "PerfFeePayableAmt"
        Me.gccPerfFeePayableAmt.MinWidth = 23
        Me.gccPerfFeePayableAmt.Name = "gccPerfFeePayableAmt"
        Me.gccPerfFeePayableAmt.Visible = True
        Me.gccPerfFeePayableAmt.VisibleIndex = 16
        Me.gccPerfFeePayableAmt.Width = 87
        '
        'gccFlagUnitBonus
        '
        Me.gccFlagUnitBonus.Caption = "Unit Only (Bonus)"
        Me.gccFlagUnitBonus.FieldName = "FlagUnitBonus"
        Me.gccFlagUnitBonus.MinWidth = 25
        Me.gccFlagUnitBonus.Name = "gccFlagUnitBonus"
        Me.gccFlagUnitBonus.Visible = True
        Me.gccFlagUnitBonus.VisibleIndex = 17
        Me.gccFlagUnitBonus.Width = 94
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnGenExcel)
        Me.PanelControl1.Controls.Add(Me.BtnSend)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 387)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(730, 62)
        Me.PanelControl1.TabIndex = 53
        '
        'btnGenExcel
        '
        Me.btnGenExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGenExcel.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnGenExcel.Location = New System.Drawing.Point(457, 2)
        Me.btnGenExcel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnGenExcel.Name = "btnGenExcel"
        Me.btnGenExcel.Size = New System.Drawing.Size(138, 58)
        ToolTipTitleItem1.Text = "Generate Unit Pricing Input File"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Generate Unit Pricing Input File for OnePortfolio"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnGenExcel.SuperTip = SuperToolTip1
        Me.btnGenExcel.TabIndex = 7
        Me.btnGenExcel.Text = "Generate OP File"
        '
        'BtnSend
        '
        Me.BtnSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSend.ImageOptions.Image = My.Resources.Resources.Fendaren_Upload
        Me.BtnSend.Location = New System.Drawing.Point(595, 2)
        Me.BtnSend.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(133, 58)
        ToolTipTitleItem2.Text = "Upload to OnePortfolio"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Upload CREATION and REDEMPTION details data to ONEPORTFOLIO"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnSend.SuperTip = SuperToolTip2
        Me.BtnSend.TabIndex = 8
        Me.BtnSend.Text = "Upload to OP"
        '
        'grpOPCrCn
        '
        Me.grpOPCrCn.Controls.Add(Me.LabelControl2)
        Me.grpOPCrCn.Controls.Add(Me.CmbUTFProcessGrp)
        Me.grpOPCrCn.Controls.Add(Me.lblStockCode)
        Me.grpOPCrCn.Controls.Add(Me.cmbStockCode)
        Me.grpOPCrCn.Controls.Add(Me.LabelControl1)
        Me.grpOPCrCn.Controls.Add(Me.dtpEndDate)
        Me.grpOPCrCn.Controls.Add(Me.btnList)
        Me.grpOPCrCn.Controls.Add(Me.LabelControl6)
        Me.grpOPCrCn.Controls.Add(Me.CmbUTFUniverse)
        Me.grpOPCrCn.Controls.Add(Me.lblValueDate)
        Me.grpOPCrCn.Controls.Add(Me.dtpStartDate)
        Me.grpOPCrCn.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpOPCrCn.Location = New System.Drawing.Point(0, 0)
        Me.grpOPCrCn.Name = "grpOPCrCn"
        Me.grpOPCrCn.Size = New System.Drawing.Size(734, 186)
        Me.grpOPCrCn.TabIndex = 6
        Me.grpOPCrCn.Text = "OnePortfolio - Generate Creation and Redemption"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(32, 129)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(114, 16)
        Me.LabelControl2.TabIndex = 52
        Me.LabelControl2.Text = "UTF Process Group:"
        '
        'CmbUTFProcessGrp
        '
        Me.CmbUTFProcessGrp.Location = New System.Drawing.Point(164, 126)
        Me.CmbUTFProcessGrp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbUTFProcessGrp.Name = "CmbUTFProcessGrp"
        Me.CmbUTFProcessGrp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.CmbUTFProcessGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUTFProcessGrp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUTFProcessGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.CmbUTFProcessGrp.Properties.DropDownRows = 8
        Me.CmbUTFProcessGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbUTFProcessGrp.Properties.HotTrackItems = False
        Me.CmbUTFProcessGrp.Properties.NullText = ""
        Me.CmbUTFProcessGrp.Properties.PopupWidth = 408
        Me.CmbUTFProcessGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbUTFProcessGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbUTFProcessGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUTFProcessGrp.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem5.Text = "UTF Process Group"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Please Enter UTF Process Group"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CmbUTFProcessGrp.SuperTip = SuperToolTip5
        Me.CmbUTFProcessGrp.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCRCN.SetValidationRule(Me.CmbUTFProcessGrp, ConditionValidationRule1)
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(32, 155)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(69, 16)
        Me.lblStockCode.TabIndex = 50
        Me.lblStockCode.Text = "Stock Code:"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(164, 152)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 408
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem3.Text = "Stock Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Enter Stock Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmbStockCode.SuperTip = SuperToolTip3
        Me.cmbStockCode.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(32, 74)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "End Date:"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(164, 71)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem4.Text = "Value Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Value Date"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtpEndDate.SuperTip = SuperToolTip4
        Me.dtpEndDate.TabIndex = 2
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.List
        Me.btnList.Location = New System.Drawing.Point(362, 129)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(119, 45)
        ToolTipTitleItem10.Text = "List"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "List Creation / Redemption for the day"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.btnList.SuperTip = SuperToolTip10
        Me.btnList.TabIndex = 6
        Me.btnList.Text = "List"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(32, 100)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl6.TabIndex = 23
        Me.LabelControl6.Text = "UTF Universe:"
        '
        'CmbUTFUniverse
        '
        Me.CmbUTFUniverse.Location = New System.Drawing.Point(164, 98)
        Me.CmbUTFUniverse.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUTFUniverse.Name = "CmbUTFUniverse"
        Me.CmbUTFUniverse.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUTFUniverse.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUTFUniverse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbUTFUniverse.Properties.Items.AddRange(New Object() {"ALL", "Domestic", "Foreign"})
        Me.CmbUTFUniverse.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem9.Text = "UTF Universe"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Select UTF Universe"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.CmbUTFUniverse.SuperTip = SuperToolTip9
        Me.CmbUTFUniverse.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCRCN.SetValidationRule(Me.CmbUTFUniverse, ConditionValidationRule5)
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(32, 48)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(63, 16)
        Me.lblValueDate.TabIndex = 5
        Me.lblValueDate.Text = "Start Date:"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(164, 45)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem8.Text = "Value Date"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please Select Value Date"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.dtpStartDate.SuperTip = SuperToolTip8
        Me.dtpStartDate.TabIndex = 1
        '
        'UcUTFIntegrationProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xtcIntegration)
        Me.Controls.Add(Me.grpMsg)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "UcUTFIntegrationProcess"
        Me.Size = New System.Drawing.Size(1097, 731)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMsg.ResumeLayout(False)
        CType(Me.mmWarning.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcIntegration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcIntegration.ResumeLayout(False)
        Me.xtpOP.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.gcOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpOPCrCn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOPCrCn.ResumeLayout(False)
        Me.grpOPCrCn.PerformLayout()
        CType(Me.CmbUTFProcessGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbUTFUniverse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCRCN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents PicLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpMsg As DevExpress.XtraEditors.GroupControl
    Friend WithEvents mmWarning As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents xtcIntegration As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpOP As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcOP As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvOP As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAltUTFCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnitsCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnitsReinvest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnitsRedeem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnitsBonus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEqualCreditUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccContRedeemUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDollarCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDollarReinvest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDollarRedeem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDollarBonus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEqualCreditAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccContRedeemAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPerfFeePayableAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFlagUnitBonus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGenExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpOPCrCn As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbUTFUniverse As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbUTFProcessGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpCRCN As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
