<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIRSCashFlow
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gccCUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCCashFlow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSwapCashFlow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSecondPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCashFlow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblIRSType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbIRSType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.gcIRSCashFlow = New DevExpress.XtraGrid.GridControl()
        Me.gvCRSCashFlow = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCCashFlowDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCCoCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCCoRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSwapCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSwapRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCDerType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCDerTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvIRSCashFlow = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCashFlowDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFloatRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpCashFlow = New DevExpress.XtraEditors.GroupControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbIRSType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.gcIRSCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCRSCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvIRSCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCashFlow.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.lblIRSType)
        Me.PanelControl2.Controls.Add(Me.cmbIRSType)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblFundCode)
        Me.PanelControl2.Controls.Add(Me.cmbStockCode)
        Me.PanelControl2.Controls.Add(Me.LblStockCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1157, 95)
        Me.PanelControl2.TabIndex = 63
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(720, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(435, 91)
        Me.PanelControl3.TabIndex = 49
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnList)
        Me.PanelControl1.Controls.Add(Me.btnExcel)
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 27)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(435, 64)
        Me.PanelControl1.TabIndex = 48
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(165, 0)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(90, 64)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "btnList"
        '
        'btnExcel
        '
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcel.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(255, 0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(90, 64)
        Me.btnExcel.TabIndex = 11
        Me.btnExcel.Text = "btnExcel"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(345, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 64)
        Me.btnClear.TabIndex = 47
        Me.btnClear.Text = "btnClear"
        '
        'lblIRSType
        '
        Me.lblIRSType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblIRSType.Location = New System.Drawing.Point(23, 11)
        Me.lblIRSType.Name = "lblIRSType"
        Me.lblIRSType.Size = New System.Drawing.Size(51, 13)
        Me.lblIRSType.TabIndex = 46
        Me.lblIRSType.Text = "lblIRSType"
        '
        'cmbIRSType
        '
        Me.cmbIRSType.EditValue = ""
        Me.cmbIRSType.Location = New System.Drawing.Point(123, 8)
        Me.cmbIRSType.Name = "cmbIRSType"
        Me.cmbIRSType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbIRSType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbIRSType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIRSType.Properties.Appearance.Options.UseForeColor = True
        Me.cmbIRSType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIRSType.Size = New System.Drawing.Size(173, 20)
        ToolTipTitleItem1.Text = "Transaction Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Choose Transaction Mode" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OPEN or CLOSE or EDIT"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbIRSType.SuperTip = SuperToolTip1
        Me.cmbIRSType.TabIndex = 45
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(123, 34)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(173, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(23, 37)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 10
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(123, 60)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(173, 20)
        Me.cmbStockCode.TabIndex = 2
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(23, 63)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 8
        Me.LblStockCode.Text = "LblStockCode"
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.PanelControl2)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(1161, 118)
        Me.grpFilter.TabIndex = 64
        Me.grpFilter.Text = "grpFilter"
        '
        'gcIRSCashFlow
        '
        Me.gcIRSCashFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRSCashFlow.Location = New System.Drawing.Point(2, 21)
        Me.gcIRSCashFlow.MainView = Me.gvIRSCashFlow
        Me.gcIRSCashFlow.Name = "gcIRSCashFlow"
        Me.gcIRSCashFlow.Size = New System.Drawing.Size(1157, 489)
        Me.gcIRSCashFlow.TabIndex = 0
        Me.gcIRSCashFlow.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCRSCashFlow, Me.gvIRSCashFlow, Me.GridView1})
        '
        'gvCRSCashFlow
        '
        Me.gvCRSCashFlow.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCNo, Me.gccCMasterID, Me.gccCFundCode, Me.gccCStockCode, Me.gccCCashFlowDate, Me.gccCCoCurrency, Me.gccCUFV, Me.gccCCoRate, Me.gccCCashFlow, Me.gccCSwapCurrency, Me.gccCSecondPrincipal, Me.gccCSwapRate, Me.gccCSwapCashFlow, Me.gccCDerType, Me.gccCDerTypeDesc})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccCUFV
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gccCCashFlow
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition3.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition3.Appearance.Options.UseForeColor = True
        StyleFormatCondition3.Column = Me.gccCSwapCashFlow
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition4.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition4.Appearance.Options.UseForeColor = True
        StyleFormatCondition4.Column = Me.gccCSecondPrincipal
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition4.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gvCRSCashFlow.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4})
        Me.gvCRSCashFlow.GridControl = Me.gcIRSCashFlow
        Me.gvCRSCashFlow.GroupCount = 1
        Me.gvCRSCashFlow.Name = "gvCRSCashFlow"
        Me.gvCRSCashFlow.OptionsBehavior.Editable = False
        Me.gvCRSCashFlow.OptionsBehavior.ReadOnly = True
        Me.gvCRSCashFlow.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCRSCashFlow.OptionsView.ColumnAutoWidth = False
        Me.gvCRSCashFlow.OptionsView.EnableAppearanceEvenRow = True
        Me.gvCRSCashFlow.OptionsView.ShowGroupPanel = False
        Me.gvCRSCashFlow.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccCMasterID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccCNo
        '
        Me.gccCNo.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCNo.Caption = "gccCNo"
        Me.gccCNo.FieldName = "CashFlowNo"
        Me.gccCNo.Name = "gccCNo"
        Me.gccCNo.Visible = True
        Me.gccCNo.VisibleIndex = 0
        Me.gccCNo.Width = 78
        '
        'gccCMasterID
        '
        Me.gccCMasterID.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCMasterID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCMasterID.Caption = "gccCMasterID"
        Me.gccCMasterID.FieldName = "qMasterID"
        Me.gccCMasterID.Name = "gccCMasterID"
        Me.gccCMasterID.Visible = True
        Me.gccCMasterID.VisibleIndex = 1
        '
        'gccCFundCode
        '
        Me.gccCFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCFundCode.Caption = "gccCFundCode"
        Me.gccCFundCode.FieldName = "qFundCode"
        Me.gccCFundCode.Name = "gccCFundCode"
        Me.gccCFundCode.Visible = True
        Me.gccCFundCode.VisibleIndex = 1
        Me.gccCFundCode.Width = 91
        '
        'gccCStockCode
        '
        Me.gccCStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCStockCode.Caption = "gccCStockCode"
        Me.gccCStockCode.FieldName = "qStockCode"
        Me.gccCStockCode.Name = "gccCStockCode"
        Me.gccCStockCode.Visible = True
        Me.gccCStockCode.VisibleIndex = 2
        Me.gccCStockCode.Width = 91
        '
        'gccCCashFlowDate
        '
        Me.gccCCashFlowDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCCashFlowDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCCashFlowDate.Caption = "gccCCashFlowDate"
        Me.gccCCashFlowDate.FieldName = "CashFlowDate"
        Me.gccCCashFlowDate.Name = "gccCCashFlowDate"
        Me.gccCCashFlowDate.Visible = True
        Me.gccCCashFlowDate.VisibleIndex = 3
        Me.gccCCashFlowDate.Width = 123
        '
        'gccCCoCurrency
        '
        Me.gccCCoCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCCoCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCCoCurrency.Caption = "gccCCoCurrency"
        Me.gccCCoCurrency.FieldName = "Currency"
        Me.gccCCoCurrency.Name = "gccCCoCurrency"
        Me.gccCCoCurrency.Visible = True
        Me.gccCCoCurrency.VisibleIndex = 4
        Me.gccCCoCurrency.Width = 69
        '
        'gccCUFV
        '
        Me.gccCUFV.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCUFV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCUFV.Caption = "gccCUFV"
        Me.gccCUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCUFV.FieldName = "UFV"
        Me.gccCUFV.Name = "gccCUFV"
        Me.gccCUFV.Visible = True
        Me.gccCUFV.VisibleIndex = 5
        Me.gccCUFV.Width = 92
        '
        'gccCCoRate
        '
        Me.gccCCoRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCCoRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCCoRate.Caption = "gccCCoRate"
        Me.gccCCoRate.DisplayFormat.FormatString = "p2"
        Me.gccCCoRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCCoRate.FieldName = "CRSCoRate"
        Me.gccCCoRate.MinWidth = 50
        Me.gccCCoRate.Name = "gccCCoRate"
        Me.gccCCoRate.Visible = True
        Me.gccCCoRate.VisibleIndex = 6
        Me.gccCCoRate.Width = 92
        '
        'gccCCashFlow
        '
        Me.gccCCashFlow.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCCashFlow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCCashFlow.Caption = "gccCCashFlow"
        Me.gccCCashFlow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCCashFlow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCCashFlow.FieldName = "CashFlow"
        Me.gccCCashFlow.Name = "gccCCashFlow"
        Me.gccCCashFlow.Visible = True
        Me.gccCCashFlow.VisibleIndex = 7
        Me.gccCCashFlow.Width = 86
        '
        'gccCSwapCurrency
        '
        Me.gccCSwapCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCSwapCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCSwapCurrency.Caption = "gccCSwapCurrency"
        Me.gccCSwapCurrency.FieldName = "SwapCurrency"
        Me.gccCSwapCurrency.Name = "gccCSwapCurrency"
        Me.gccCSwapCurrency.Visible = True
        Me.gccCSwapCurrency.VisibleIndex = 8
        '
        'gccCSecondPrincipal
        '
        Me.gccCSecondPrincipal.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCSecondPrincipal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCSecondPrincipal.Caption = "gccCSecondPrincipal"
        Me.gccCSecondPrincipal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCSecondPrincipal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSecondPrincipal.FieldName = "SecondPrincipal"
        Me.gccCSecondPrincipal.Name = "gccCSecondPrincipal"
        Me.gccCSecondPrincipal.Visible = True
        Me.gccCSecondPrincipal.VisibleIndex = 9
        Me.gccCSecondPrincipal.Width = 91
        '
        'gccCSwapRate
        '
        Me.gccCSwapRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCSwapRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCSwapRate.Caption = "gccCSwapRate"
        Me.gccCSwapRate.DisplayFormat.FormatString = "p2"
        Me.gccCSwapRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSwapRate.FieldName = "CRSSwapRate"
        Me.gccCSwapRate.Name = "gccCSwapRate"
        Me.gccCSwapRate.Visible = True
        Me.gccCSwapRate.VisibleIndex = 10
        Me.gccCSwapRate.Width = 86
        '
        'gccCSwapCashFlow
        '
        Me.gccCSwapCashFlow.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCSwapCashFlow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCSwapCashFlow.Caption = "gccCSwapCashFlow"
        Me.gccCSwapCashFlow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCSwapCashFlow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSwapCashFlow.FieldName = "SwapCashFlow"
        Me.gccCSwapCashFlow.Name = "gccCSwapCashFlow"
        Me.gccCSwapCashFlow.Visible = True
        Me.gccCSwapCashFlow.VisibleIndex = 11
        Me.gccCSwapCashFlow.Width = 86
        '
        'gccCDerType
        '
        Me.gccCDerType.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCDerType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCDerType.Caption = "gccCDerType"
        Me.gccCDerType.FieldName = "DerType"
        Me.gccCDerType.Name = "gccCDerType"
        Me.gccCDerType.Width = 110
        '
        'gccCDerTypeDesc
        '
        Me.gccCDerTypeDesc.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCDerTypeDesc.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCDerTypeDesc.Caption = "gccCDerTypeDesc"
        Me.gccCDerTypeDesc.FieldName = "DerTypeDesc"
        Me.gccCDerTypeDesc.Name = "gccCDerTypeDesc"
        Me.gccCDerTypeDesc.Visible = True
        Me.gccCDerTypeDesc.VisibleIndex = 12
        Me.gccCDerTypeDesc.Width = 81
        '
        'gvIRSCashFlow
        '
        Me.gvIRSCashFlow.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccNO, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccCashFlowDate, Me.gccCurrency, Me.gccUFV, Me.gccFixedRate, Me.gccFloatRate, Me.gccCashFlow})
        StyleFormatCondition5.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition5.Appearance.Options.UseForeColor = True
        StyleFormatCondition5.Column = Me.gccCashFlow
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition5.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        StyleFormatCondition6.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition6.Appearance.Options.UseForeColor = True
        StyleFormatCondition6.Column = Me.gccUFV
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition6.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gvIRSCashFlow.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition5, StyleFormatCondition6})
        Me.gvIRSCashFlow.GridControl = Me.gcIRSCashFlow
        Me.gvIRSCashFlow.GroupCount = 1
        Me.gvIRSCashFlow.Name = "gvIRSCashFlow"
        Me.gvIRSCashFlow.OptionsBehavior.Editable = False
        Me.gvIRSCashFlow.OptionsBehavior.ReadOnly = True
        Me.gvIRSCashFlow.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvIRSCashFlow.OptionsView.EnableAppearanceEvenRow = True
        Me.gvIRSCashFlow.OptionsView.ShowGroupPanel = False
        Me.gvIRSCashFlow.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccMasterID, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccNO, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccNO
        '
        Me.gccNO.AppearanceHeader.Options.UseTextOptions = True
        Me.gccNO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccNO.Caption = "gccNO"
        Me.gccNO.FieldName = "CashFlowNo"
        Me.gccNO.Name = "gccNO"
        Me.gccNO.Visible = True
        Me.gccNO.VisibleIndex = 0
        '
        'gccMasterID
        '
        Me.gccMasterID.AppearanceHeader.Options.UseTextOptions = True
        Me.gccMasterID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 1
        '
        'gccStockCode
        '
        Me.gccStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 2
        '
        'gccCashFlowDate
        '
        Me.gccCashFlowDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCashFlowDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCashFlowDate.Caption = "gccCashFlowDate"
        Me.gccCashFlowDate.FieldName = "CashFlowDate"
        Me.gccCashFlowDate.Name = "gccCashFlowDate"
        Me.gccCashFlowDate.Visible = True
        Me.gccCashFlowDate.VisibleIndex = 3
        '
        'gccCurrency
        '
        Me.gccCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCurrency.Caption = "gccCurrency"
        Me.gccCurrency.FieldName = "Currency"
        Me.gccCurrency.Name = "gccCurrency"
        Me.gccCurrency.Visible = True
        Me.gccCurrency.VisibleIndex = 4
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UFV"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 5
        '
        'gccFixedRate
        '
        Me.gccFixedRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFixedRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFixedRate.Caption = "gccFixedRate"
        Me.gccFixedRate.DisplayFormat.FormatString = "p2"
        Me.gccFixedRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFixedRate.FieldName = "IRSFixedRate"
        Me.gccFixedRate.Name = "gccFixedRate"
        Me.gccFixedRate.Visible = True
        Me.gccFixedRate.VisibleIndex = 6
        '
        'gccFloatRate
        '
        Me.gccFloatRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFloatRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFloatRate.Caption = "gccFloatRate"
        Me.gccFloatRate.DisplayFormat.FormatString = "p2"
        Me.gccFloatRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFloatRate.FieldName = "IRSFloatRate"
        Me.gccFloatRate.Name = "gccFloatRate"
        Me.gccFloatRate.Visible = True
        Me.gccFloatRate.VisibleIndex = 7
        '
        'gccCashFlow
        '
        Me.gccCashFlow.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCashFlow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCashFlow.Caption = "gccCashFlow"
        Me.gccCashFlow.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCashFlow.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCashFlow.FieldName = "CashFlow"
        Me.gccCashFlow.Name = "gccCashFlow"
        Me.gccCashFlow.Visible = True
        Me.gccCashFlow.VisibleIndex = 8
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.gcIRSCashFlow
        Me.GridView1.Name = "GridView1"
        '
        'grpCashFlow
        '
        Me.grpCashFlow.Controls.Add(Me.gcIRSCashFlow)
        Me.grpCashFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCashFlow.Location = New System.Drawing.Point(0, 118)
        Me.grpCashFlow.Name = "grpCashFlow"
        Me.grpCashFlow.Size = New System.Drawing.Size(1161, 512)
        Me.grpCashFlow.TabIndex = 65
        Me.grpCashFlow.Text = "grpCashFlow"
        '
        'FormIRSCashFlow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1161, 630)
        Me.Controls.Add(Me.grpCashFlow)
        Me.Controls.Add(Me.grpFilter)
        Me.Name = "FormIRSCashFlow"
        Me.Text = "FormIRSCashFlow"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cmbIRSType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        CType(Me.gcIRSCashFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCRSCashFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvIRSCashFlow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCashFlow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCashFlow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcIRSCashFlow As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvIRSCashFlow As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCashFlowDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFixedRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFloatRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCashFlow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grpCashFlow As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblIRSType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbIRSType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvCRSCashFlow As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCCashFlowDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCCoCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCCoRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCCashFlow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCSwapCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCSecondPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCSwapRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCSwapCashFlow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCDerType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCDerTypeDesc As DevExpress.XtraGrid.Columns.GridColumn
End Class
