<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UCRPCouponCapitalization
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPCouponCapitalization))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.grpGeneral = New DevExpress.XtraEditors.GroupControl()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelFund1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelStock1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEvenID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSettFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVoucherID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtEditEventID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEditEventID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelReversalDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpReversalDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtTag = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMasterId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.LabelPrice = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelUnit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.txtEventID = New DevExpress.XtraEditors.TextEdit()
        Me.LabelEventID = New DevExpress.XtraEditors.LabelControl()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LabelExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.LabelAmout = New DevExpress.XtraEditors.LabelControl()
        Me.txtSCNetProceed = New DevExpress.XtraEditors.TextEdit()
        Me.TxtStock = New DevExpress.XtraEditors.TextEdit()
        Me.txtFund = New DevExpress.XtraEditors.TextEdit()
        Me.labelAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelFund = New DevExpress.XtraEditors.LabelControl()
        Me.LabelStock = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.DXValSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpGeneral.SuspendLayout()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtEditEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMasterId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.DXValSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpGeneral
        '
        Me.grpGeneral.Controls.Add(Me.btnLoad)
        Me.grpGeneral.Controls.Add(Me.LabelStartDate)
        Me.grpGeneral.Controls.Add(Me.dtpStartdate)
        Me.grpGeneral.Controls.Add(Me.cmbFundCode)
        Me.grpGeneral.Controls.Add(Me.LabelFund1)
        Me.grpGeneral.Controls.Add(Me.cmbStockCode)
        Me.grpGeneral.Controls.Add(Me.LabelStock1)
        Me.grpGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpGeneral.Location = New System.Drawing.Point(0, 0)
        Me.grpGeneral.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.grpGeneral.Name = "grpGeneral"
        Me.grpGeneral.Size = New System.Drawing.Size(1550, 231)
        Me.grpGeneral.TabIndex = 2
        Me.grpGeneral.Text = "Coupon Capitalization"
        '
        'btnLoad
        '
        Me.btnLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnLoad.ImageOptions.Image = CType(resources.GetObject("btnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLoad.Location = New System.Drawing.Point(558, 81)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(188, 127)
        ToolTipTitleItem41.Text = "Refresh Filter List"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Click To Refresh Filter List Based on Filter Information."
        SuperToolTip9.Items.Add(ToolTipTitleItem41)
        SuperToolTip9.Items.Add(ToolTipItem41)
        Me.btnLoad.SuperTip = SuperToolTip9
        Me.btnLoad.TabIndex = 36
        Me.btnLoad.Text = "btnRefresh"
        '
        'LabelStartDate
        '
        Me.LabelStartDate.Location = New System.Drawing.Point(38, 71)
        Me.LabelStartDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelStartDate.Name = "LabelStartDate"
        Me.LabelStartDate.Size = New System.Drawing.Size(137, 25)
        Me.LabelStartDate.TabIndex = 32
        Me.LabelStartDate.Text = "LabelStartDate"
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(246, 69)
        Me.dtpStartdate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem42.Text = "fStart Date"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "fPlease Select Start Date."
        SuperToolTip10.Items.Add(ToolTipTitleItem42)
        SuperToolTip10.Items.Add(ToolTipItem42)
        Me.dtpStartdate.SuperTip = SuperToolTip10
        Me.dtpStartdate.TabIndex = 28
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(246, 119)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem43.Text = "fFund Code"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "fOption-1. Key in Fund Name or Fund Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option" &
    "-2. Click the ... for Fund List."
        SuperToolTip11.Items.Add(ToolTipTitleItem43)
        SuperToolTip11.Items.Add(ToolTipItem43)
        Me.cmbFundCode.SuperTip = SuperToolTip11
        Me.cmbFundCode.TabIndex = 30
        '
        'LabelFund1
        '
        Me.LabelFund1.Location = New System.Drawing.Point(38, 121)
        Me.LabelFund1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelFund1.Name = "LabelFund1"
        Me.LabelFund1.Size = New System.Drawing.Size(108, 25)
        Me.LabelFund1.TabIndex = 34
        Me.LabelFund1.Text = "fFund Code"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(246, 169)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(300, 40)
        ToolTipTitleItem44.Text = "fStock Code"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "fOption-1. Key in Stock Name or Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Op" &
    "tion-2. Click the ... for Stock List."
        SuperToolTip12.Items.Add(ToolTipTitleItem44)
        SuperToolTip12.Items.Add(ToolTipItem44)
        Me.cmbStockCode.SuperTip = SuperToolTip12
        Me.cmbStockCode.TabIndex = 31
        '
        'LabelStock1
        '
        Me.LabelStock1.Location = New System.Drawing.Point(38, 171)
        Me.LabelStock1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelStock1.Name = "LabelStock1"
        Me.LabelStock1.Size = New System.Drawing.Size(111, 25)
        Me.LabelStock1.TabIndex = 35
        Me.LabelStock1.Text = "fStock Code"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.GridControl1.Location = New System.Drawing.Point(3, 3)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1544, 382)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEvenID, Me.colMasterID, Me.colParcelID, Me.colFund, Me.colStock, Me.colAccDate, Me.colUnits, Me.colAmount, Me.colSettFlag, Me.colVoucherID})
        Me.GridView1.DetailHeight = 673
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        '
        'colEvenID
        '
        Me.colEvenID.Caption = "colEvenID"
        Me.colEvenID.FieldName = "qEventTrxID"
        Me.colEvenID.MinWidth = 40
        Me.colEvenID.Name = "colEvenID"
        Me.colEvenID.OptionsColumn.AllowEdit = False
        Me.colEvenID.Visible = True
        Me.colEvenID.VisibleIndex = 0
        Me.colEvenID.Width = 150
        '
        'colMasterID
        '
        Me.colMasterID.Caption = "colMasterID"
        Me.colMasterID.FieldName = "MasterBuyID"
        Me.colMasterID.MinWidth = 40
        Me.colMasterID.Name = "colMasterID"
        Me.colMasterID.Visible = True
        Me.colMasterID.VisibleIndex = 1
        Me.colMasterID.Width = 150
        '
        'colParcelID
        '
        Me.colParcelID.Caption = "colParcelID"
        Me.colParcelID.FieldName = "ParcelID"
        Me.colParcelID.MinWidth = 40
        Me.colParcelID.Name = "colParcelID"
        Me.colParcelID.OptionsColumn.AllowEdit = False
        Me.colParcelID.Visible = True
        Me.colParcelID.VisibleIndex = 2
        Me.colParcelID.Width = 150
        '
        'colFund
        '
        Me.colFund.Caption = "colFund"
        Me.colFund.FieldName = "qFundCode"
        Me.colFund.MinWidth = 40
        Me.colFund.Name = "colFund"
        Me.colFund.OptionsColumn.AllowEdit = False
        Me.colFund.OptionsFilter.AllowAutoFilter = False
        Me.colFund.Visible = True
        Me.colFund.VisibleIndex = 3
        Me.colFund.Width = 150
        '
        'colStock
        '
        Me.colStock.Caption = "colStock"
        Me.colStock.FieldName = "qStockCode"
        Me.colStock.MinWidth = 40
        Me.colStock.Name = "colStock"
        Me.colStock.OptionsColumn.AllowEdit = False
        Me.colStock.Visible = True
        Me.colStock.VisibleIndex = 4
        Me.colStock.Width = 150
        '
        'colAccDate
        '
        Me.colAccDate.Caption = "colAccDate"
        Me.colAccDate.FieldName = "AccDate"
        Me.colAccDate.MinWidth = 40
        Me.colAccDate.Name = "colAccDate"
        Me.colAccDate.OptionsColumn.AllowEdit = False
        Me.colAccDate.Visible = True
        Me.colAccDate.VisibleIndex = 5
        Me.colAccDate.Width = 150
        '
        'colUnits
        '
        Me.colUnits.Caption = "colUnits"
        Me.colUnits.DisplayFormat.FormatString = "{0:n}"
        Me.colUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colUnits.FieldName = "UnitFaceValue"
        Me.colUnits.MinWidth = 40
        Me.colUnits.Name = "colUnits"
        Me.colUnits.OptionsColumn.AllowEdit = False
        Me.colUnits.Visible = True
        Me.colUnits.VisibleIndex = 6
        Me.colUnits.Width = 150
        '
        'colAmount
        '
        Me.colAmount.Caption = "colAmount"
        Me.colAmount.DisplayFormat.FormatString = "{0:n}"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "SCNetProceed"
        Me.colAmount.MinWidth = 40
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.AllowEdit = False
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 7
        Me.colAmount.Width = 150
        '
        'colSettFlag
        '
        Me.colSettFlag.Caption = "colSettFlag"
        Me.colSettFlag.FieldName = "SettFlag"
        Me.colSettFlag.MinWidth = 40
        Me.colSettFlag.Name = "colSettFlag"
        Me.colSettFlag.Width = 150
        '
        'colVoucherID
        '
        Me.colVoucherID.Caption = "colVoucherID"
        Me.colVoucherID.FieldName = "qVoucherID"
        Me.colVoucherID.MinWidth = 40
        Me.colVoucherID.Name = "colVoucherID"
        Me.colVoucherID.Width = 150
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 231)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1550, 817)
        Me.PanelControl1.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtEditEventID)
        Me.GroupControl1.Controls.Add(Me.LabelEditEventID)
        Me.GroupControl1.Controls.Add(Me.LabelReversalDate)
        Me.GroupControl1.Controls.Add(Me.dtpReversalDate)
        Me.GroupControl1.Controls.Add(Me.txtTag)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.TxtMasterId)
        Me.GroupControl1.Controls.Add(Me.LabelMasterID)
        Me.GroupControl1.Controls.Add(Me.LabelPrice)
        Me.GroupControl1.Controls.Add(Me.TxtPrice)
        Me.GroupControl1.Controls.Add(Me.LabelUnit)
        Me.GroupControl1.Controls.Add(Me.TxtUnit)
        Me.GroupControl1.Controls.Add(Me.txtEventID)
        Me.GroupControl1.Controls.Add(Me.LabelEventID)
        Me.GroupControl1.Controls.Add(Me.lstRemarks)
        Me.GroupControl1.Controls.Add(Me.LblRemarks)
        Me.GroupControl1.Controls.Add(Me.LabelExpenses)
        Me.GroupControl1.Controls.Add(Me.TxtExpenses)
        Me.GroupControl1.Controls.Add(Me.LabelAmout)
        Me.GroupControl1.Controls.Add(Me.txtSCNetProceed)
        Me.GroupControl1.Controls.Add(Me.TxtStock)
        Me.GroupControl1.Controls.Add(Me.txtFund)
        Me.GroupControl1.Controls.Add(Me.labelAccDate)
        Me.GroupControl1.Controls.Add(Me.dtpAccDate)
        Me.GroupControl1.Controls.Add(Me.LabelFund)
        Me.GroupControl1.Controls.Add(Me.LabelStock)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(3, 385)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1544, 300)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Coupon Capitalization"
        '
        'txtEditEventID
        '
        Me.txtEditEventID.Enabled = False
        Me.txtEditEventID.Location = New System.Drawing.Point(1228, 102)
        Me.txtEditEventID.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtEditEventID.Name = "txtEditEventID"
        Me.txtEditEventID.Size = New System.Drawing.Size(250, 40)
        Me.txtEditEventID.TabIndex = 58
        Me.txtEditEventID.Visible = False
        '
        'LabelEditEventID
        '
        Me.LabelEditEventID.Location = New System.Drawing.Point(1020, 108)
        Me.LabelEditEventID.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelEditEventID.Name = "LabelEditEventID"
        Me.LabelEditEventID.Size = New System.Drawing.Size(159, 25)
        Me.LabelEditEventID.TabIndex = 57
        Me.LabelEditEventID.Text = "LabelEditEventID"
        Me.LabelEditEventID.Visible = False
        '
        'LabelReversalDate
        '
        Me.LabelReversalDate.Location = New System.Drawing.Point(36, 237)
        Me.LabelReversalDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelReversalDate.Name = "LabelReversalDate"
        Me.LabelReversalDate.Size = New System.Drawing.Size(170, 25)
        Me.LabelReversalDate.TabIndex = 56
        Me.LabelReversalDate.Text = "LabelReversalDate"
        Me.LabelReversalDate.Visible = False
        '
        'dtpReversalDate
        '
        Me.dtpReversalDate.EditValue = Nothing
        Me.dtpReversalDate.Location = New System.Drawing.Point(242, 231)
        Me.dtpReversalDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.dtpReversalDate.Name = "dtpReversalDate"
        Me.dtpReversalDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpReversalDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpReversalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpReversalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpReversalDate.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem45.Text = "fStart Date"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "fPlease Select Start Date."
        SuperToolTip13.Items.Add(ToolTipTitleItem45)
        SuperToolTip13.Items.Add(ToolTipItem45)
        Me.dtpReversalDate.SuperTip = SuperToolTip13
        Me.dtpReversalDate.TabIndex = 55
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.dtpReversalDate, ConditionValidationRule9)
        Me.dtpReversalDate.Visible = False
        '
        'txtTag
        '
        Me.txtTag.EditValue = "0"
        Me.txtTag.Enabled = False
        Me.txtTag.Location = New System.Drawing.Point(1290, 254)
        Me.txtTag.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(250, 40)
        Me.txtTag.TabIndex = 54
        Me.txtTag.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(1082, 260)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(35, 25)
        Me.LabelControl1.TabIndex = 53
        Me.LabelControl1.Text = "Tag"
        Me.LabelControl1.Visible = False
        '
        'TxtMasterId
        '
        Me.TxtMasterId.Enabled = False
        Me.TxtMasterId.Location = New System.Drawing.Point(242, 188)
        Me.TxtMasterId.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxtMasterId.Name = "TxtMasterId"
        Me.TxtMasterId.Size = New System.Drawing.Size(250, 40)
        Me.TxtMasterId.TabIndex = 52
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.TxtMasterId, ConditionValidationRule1)
        '
        'LabelMasterID
        '
        Me.LabelMasterID.Location = New System.Drawing.Point(34, 194)
        Me.LabelMasterID.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelMasterID.Name = "LabelMasterID"
        Me.LabelMasterID.Size = New System.Drawing.Size(133, 25)
        Me.LabelMasterID.TabIndex = 51
        Me.LabelMasterID.Text = "LabelMasterID"
        '
        'LabelPrice
        '
        Me.LabelPrice.Location = New System.Drawing.Point(534, 150)
        Me.LabelPrice.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(95, 25)
        Me.LabelPrice.TabIndex = 50
        Me.LabelPrice.Text = "LabelPrice"
        '
        'TxtPrice
        '
        Me.TxtPrice.Location = New System.Drawing.Point(740, 144)
        Me.TxtPrice.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.DisplayFormat.FormatString = "#0.0######"
        Me.TxtPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtPrice.Properties.Mask.EditMask = "n2"
        Me.TxtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtPrice.Size = New System.Drawing.Size(200, 40)
        Me.TxtPrice.TabIndex = 49
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.TxtPrice, ConditionValidationRule2)
        '
        'LabelUnit
        '
        Me.LabelUnit.Location = New System.Drawing.Point(534, 108)
        Me.LabelUnit.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(87, 25)
        Me.LabelUnit.TabIndex = 48
        Me.LabelUnit.Text = "LabelUnit"
        '
        'TxtUnit
        '
        Me.TxtUnit.Location = New System.Drawing.Point(740, 102)
        Me.TxtUnit.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxtUnit.Name = "TxtUnit"
        Me.TxtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtUnit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.TxtUnit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtUnit.Properties.Mask.EditMask = "n2"
        Me.TxtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtUnit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtUnit.Size = New System.Drawing.Size(200, 40)
        Me.TxtUnit.TabIndex = 47
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = "This value is not valid"
        ConditionValidationRule3.Value1 = CType(0S, Short)
        Me.DXValSave.SetValidationRule(Me.TxtUnit, ConditionValidationRule3)
        '
        'txtEventID
        '
        Me.txtEventID.Enabled = False
        Me.txtEventID.Location = New System.Drawing.Point(242, 146)
        Me.txtEventID.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtEventID.Name = "txtEventID"
        Me.txtEventID.Size = New System.Drawing.Size(250, 40)
        Me.txtEventID.TabIndex = 46
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.txtEventID, ConditionValidationRule4)
        '
        'LabelEventID
        '
        Me.LabelEventID.Location = New System.Drawing.Point(34, 152)
        Me.LabelEventID.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelEventID.Name = "LabelEventID"
        Me.LabelEventID.Size = New System.Drawing.Size(123, 25)
        Me.LabelEventID.TabIndex = 45
        Me.LabelEventID.Text = "LabelEventID"
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(1228, 60)
        Me.lstRemarks.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(664, 40)
        Me.lstRemarks.TabIndex = 44
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(1022, 65)
        Me.LblRemarks.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(107, 25)
        Me.LblRemarks.TabIndex = 43
        Me.LblRemarks.Text = "LblRemarks"
        '
        'LabelExpenses
        '
        Me.LabelExpenses.Location = New System.Drawing.Point(534, 237)
        Me.LabelExpenses.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelExpenses.Name = "LabelExpenses"
        Me.LabelExpenses.Size = New System.Drawing.Size(135, 25)
        Me.LabelExpenses.TabIndex = 42
        Me.LabelExpenses.Text = "LabelExpenses"
        '
        'TxtExpenses
        '
        Me.TxtExpenses.Location = New System.Drawing.Point(740, 231)
        Me.TxtExpenses.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxtExpenses.Name = "TxtExpenses"
        Me.TxtExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExpenses.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.TxtExpenses.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TxtExpenses.Properties.Mask.EditMask = "n2"
        Me.TxtExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtExpenses.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtExpenses.Size = New System.Drawing.Size(200, 40)
        Me.TxtExpenses.TabIndex = 41
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.TxtExpenses, ConditionValidationRule5)
        '
        'LabelAmout
        '
        Me.LabelAmout.Location = New System.Drawing.Point(534, 198)
        Me.LabelAmout.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelAmout.Name = "LabelAmout"
        Me.LabelAmout.Size = New System.Drawing.Size(110, 25)
        Me.LabelAmout.TabIndex = 40
        Me.LabelAmout.Text = "LabelAmout"
        '
        'txtSCNetProceed
        '
        Me.txtSCNetProceed.Location = New System.Drawing.Point(740, 188)
        Me.txtSCNetProceed.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtSCNetProceed.Name = "txtSCNetProceed"
        Me.txtSCNetProceed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtSCNetProceed.Properties.Appearance.Options.UseBackColor = True
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0"
        Me.txtSCNetProceed.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtSCNetProceed.Properties.Mask.EditMask = "n2"
        Me.txtSCNetProceed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSCNetProceed.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSCNetProceed.Size = New System.Drawing.Size(200, 40)
        Me.txtSCNetProceed.TabIndex = 39
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule6.ErrorText = "This value is not valid"
        ConditionValidationRule6.Value1 = CType(0S, Short)
        Me.DXValSave.SetValidationRule(Me.txtSCNetProceed, ConditionValidationRule6)
        '
        'TxtStock
        '
        Me.TxtStock.Enabled = False
        Me.TxtStock.Location = New System.Drawing.Point(242, 102)
        Me.TxtStock.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxtStock.Name = "TxtStock"
        Me.TxtStock.Size = New System.Drawing.Size(250, 40)
        Me.TxtStock.TabIndex = 38
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.TxtStock, ConditionValidationRule7)
        '
        'txtFund
        '
        Me.txtFund.Enabled = False
        Me.txtFund.Location = New System.Drawing.Point(242, 60)
        Me.txtFund.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtFund.Name = "txtFund"
        Me.txtFund.Size = New System.Drawing.Size(250, 40)
        Me.txtFund.TabIndex = 36
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.txtFund, ConditionValidationRule8)
        '
        'labelAccDate
        '
        Me.labelAccDate.Location = New System.Drawing.Point(534, 65)
        Me.labelAccDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.labelAccDate.Name = "labelAccDate"
        Me.labelAccDate.Size = New System.Drawing.Size(120, 25)
        Me.labelAccDate.TabIndex = 32
        Me.labelAccDate.Text = "labelAccDate"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(740, 60)
        Me.dtpAccDate.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(250, 40)
        ToolTipTitleItem46.Text = "fStart Date"
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "fPlease Select Start Date."
        SuperToolTip14.Items.Add(ToolTipTitleItem46)
        SuperToolTip14.Items.Add(ToolTipItem46)
        Me.dtpAccDate.SuperTip = SuperToolTip14
        Me.dtpAccDate.TabIndex = 28
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DXValSave.SetValidationRule(Me.dtpAccDate, ConditionValidationRule10)
        '
        'LabelFund
        '
        Me.LabelFund.Location = New System.Drawing.Point(34, 65)
        Me.LabelFund.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelFund.Name = "LabelFund"
        Me.LabelFund.Size = New System.Drawing.Size(96, 25)
        Me.LabelFund.TabIndex = 34
        Me.LabelFund.Text = "LabelFund"
        '
        'LabelStock
        '
        Me.LabelStock.Location = New System.Drawing.Point(34, 108)
        Me.LabelStock.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.LabelStock.Name = "LabelStock"
        Me.LabelStock.Size = New System.Drawing.Size(100, 25)
        Me.LabelStock.TabIndex = 35
        Me.LabelStock.Text = "LabelStock"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnReset)
        Me.PanelControl2.Controls.Add(Me.BtnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(3, 685)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1544, 129)
        Me.PanelControl2.TabIndex = 4
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReset.Location = New System.Drawing.Point(1165, 3)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(188, 123)
        Me.btnReset.TabIndex = 16
        Me.btnReset.Text = "btnReset"
        Me.btnReset.ToolTip = "Click here to Upload"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(1353, 3)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(188, 123)
        ToolTipTitleItem47.Text = vbCrLf
        SuperToolTip15.Items.Add(ToolTipTitleItem47)
        Me.BtnSave.SuperTip = SuperToolTip15
        Me.BtnSave.TabIndex = 15
        Me.BtnSave.Text = "BtnSave"
        Me.BtnSave.ToolTip = "Click here to settle the selected records"
        '
        'UCRPCouponCapitalization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpGeneral)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Name = "UCRPCouponCapitalization"
        Me.Size = New System.Drawing.Size(1550, 1048)
        CType(Me.grpGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpGeneral.ResumeLayout(False)
        Me.grpGeneral.PerformLayout()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtEditEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReversalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReversalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMasterId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSCNetProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.DXValSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpGeneral As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelFund1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelStock1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSettFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents labelAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtStock As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFund As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExpenses As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelAmout As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCNetProceed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DXValSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents txtEventID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEventID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colEvenID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMasterId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelMasterID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colVoucherID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtTag As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelReversalDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpReversalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtEditEventID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEditEventID As DevExpress.XtraEditors.LabelControl
End Class
