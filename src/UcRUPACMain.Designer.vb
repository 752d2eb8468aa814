Imports FendarenControls
Imports FendarenMultilingual
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class UcRUPACMain
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the UserControl Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the UserControl Designer
    'It can be modified using the UserControl Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRUPACMain))
        Dim GridFormatRule1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim GridFormatRule2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim GridFormatRule3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim PivotGridFormatRule1 As DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition = New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition()
        Me.gccCloseFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCheck1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpValDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcMACMain = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblPoolID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPoolID = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnChangeDate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInput = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCloseFund = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.TCACPriceMain = New DevExpress.XtraTab.XtraTabControl()
        Me.TPACUnitPrice = New DevExpress.XtraTab.XtraTabPage()
        Me.grpACMain = New DevExpress.XtraEditors.GroupControl()
        Me.gcACPricingMain = New DevExpress.XtraGrid.GridControl()
        Me.gvACPricingMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccuFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccuFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLastValDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBuyPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastBuyPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastSellPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProcessUpdate = New DevExpress.XtraEditors.GroupControl()
        Me.MemoEditProcUpdate = New DevExpress.XtraEditors.MemoEdit()
        Me.TPACInvPools = New DevExpress.XtraTab.XtraTabPage()
        Me.PvtGCInvPool = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.pvtInvPool = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.pvtGridType = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.pvtGridItems = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PvtGridTotal = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMACMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcMACMain.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TCACPriceMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TCACPriceMain.SuspendLayout()
        Me.TPACUnitPrice.SuspendLayout()
        CType(Me.grpACMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpACMain.SuspendLayout()
        CType(Me.gcACPricingMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvACPricingMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcProcessUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcProcessUpdate.SuspendLayout()
        CType(Me.MemoEditProcUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPACInvPools.SuspendLayout()
        CType(Me.PvtGCInvPool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccCloseFlag
        '
        Me.gccCloseFlag.Caption = "gccCloseFlag"
        Me.gccCloseFlag.FieldName = "CloseFlag"
        Me.gccCloseFlag.Name = "gccCloseFlag"
        Me.gccCloseFlag.OptionsColumn.AllowEdit = False
        Me.gccCloseFlag.Visible = True
        Me.gccCloseFlag.VisibleIndex = 10
        Me.gccCloseFlag.Width = 90
        '
        'gccCheck1
        '
        Me.gccCheck1.Caption = "gccCheck1"
        Me.gccCheck1.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCheck1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCheck1.FieldName = "Check1"
        Me.gccCheck1.GroupFormat.FormatString = "n2"
        Me.gccCheck1.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCheck1.Name = "gccCheck1"
        Me.gccCheck1.OptionsColumn.AllowEdit = False
        Me.gccCheck1.Visible = True
        Me.gccCheck1.VisibleIndex = 9
        Me.gccCheck1.Width = 105
        '
        'dtpValDate
        '
        Me.dtpValDate.EditValue = Nothing
        Me.dtpValDate.Location = New System.Drawing.Point(121, 46)
        Me.dtpValDate.Name = "dtpValDate"
        Me.dtpValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpValDate.TabIndex = 1
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(22, 49)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 49
        Me.lblValueDate.Text = "lblValueDate"
        '
        'gcMACMain
        '
        Me.gcMACMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.gcMACMain.Controls.Add(Me.PanelControl3)
        Me.gcMACMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcMACMain.Location = New System.Drawing.Point(0, 0)
        Me.gcMACMain.Name = "gcMACMain"
        Me.gcMACMain.Size = New System.Drawing.Size(1217, 110)
        Me.gcMACMain.TabIndex = 13
        Me.gcMACMain.Text = "gcMACMain"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl3.Controls.Add(Me.lblPoolID)
        Me.PanelControl3.Controls.Add(Me.cmbPoolID)
        Me.PanelControl3.Controls.Add(Me.lblValueDate)
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Controls.Add(Me.dtpValDate)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1213, 88)
        Me.PanelControl3.TabIndex = 28
        '
        'lblPoolID
        '
        Me.lblPoolID.Location = New System.Drawing.Point(22, 23)
        Me.lblPoolID.Name = "lblPoolID"
        Me.lblPoolID.Size = New System.Drawing.Size(41, 13)
        Me.lblPoolID.TabIndex = 51
        Me.lblPoolID.Text = "lblPoolID"
        '
        'cmbPoolID
        '
        Me.cmbPoolID.Location = New System.Drawing.Point(121, 20)
        Me.cmbPoolID.Name = "cmbPoolID"
        Me.cmbPoolID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPoolID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPoolID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPoolID.Properties.DropDownRows = 8
        Me.cmbPoolID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPoolID.Properties.HotTrackItems = False
        Me.cmbPoolID.Properties.NullText = ""
        Me.cmbPoolID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPoolID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPoolID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPoolID.Size = New System.Drawing.Size(133, 20)
        Me.cmbPoolID.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnChangeDate)
        Me.PanelControl2.Controls.Add(Me.btnExport)
        Me.PanelControl2.Controls.Add(Me.btnInput)
        Me.PanelControl2.Controls.Add(Me.btnShow)
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Controls.Add(Me.btnCloseFund)
        Me.PanelControl2.Controls.Add(Me.btnGenerate)
        Me.PanelControl2.Location = New System.Drawing.Point(323, 18)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(887, 63)
        Me.PanelControl2.TabIndex = 11
        '
        'btnChangeDate
        '
        Me.btnChangeDate.Image = My.Resources.Resources.Calendar
        Me.btnChangeDate.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnChangeDate.Location = New System.Drawing.Point(667, 1)
        Me.btnChangeDate.Name = "btnChangeDate"
        Me.btnChangeDate.Size = New System.Drawing.Size(90, 61)
        Me.btnChangeDate.TabIndex = 55
        Me.btnChangeDate.Text = "btnChangeDate"
        '
        'btnExport
        '
        Me.btnExport.Image = CType(resources.GetObject("btnExport.Image"), System.Drawing.Image)
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(576, 1)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 61)
        Me.btnExport.TabIndex = 7
        Me.btnExport.Text = "btnExport"
        '
        'btnInput
        '
        Me.btnInput.Image = CType(resources.GetObject("btnInput.Image"), System.Drawing.Image)
        Me.btnInput.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnInput.Location = New System.Drawing.Point(301, 1)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(90, 61)
        Me.btnInput.TabIndex = 4
        Me.btnInput.Text = "btnInput"
        '
        'btnShow
        '
        Me.btnShow.Image = CType(resources.GetObject("btnShow.Image"), System.Drawing.Image)
        Me.btnShow.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnShow.Location = New System.Drawing.Point(117, 1)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(90, 61)
        Me.btnShow.TabIndex = 2
        Me.btnShow.Text = "btnShow"
        '
        'btnCancel
        '
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(485, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 61)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "btnCancel"
        '
        'btnCloseFund
        '
        Me.btnCloseFund.Image = My.Resources.Resources.CashReservationTransaction
        Me.btnCloseFund.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCloseFund.Location = New System.Drawing.Point(393, 1)
        Me.btnCloseFund.Name = "btnCloseFund"
        Me.btnCloseFund.Size = New System.Drawing.Size(90, 61)
        Me.btnCloseFund.TabIndex = 5
        Me.btnCloseFund.Text = "btnCloseFund"
        '
        'btnGenerate
        '
        Me.btnGenerate.Image = CType(resources.GetObject("btnGenerate.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGenerate.Location = New System.Drawing.Point(209, 1)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(90, 61)
        Me.btnGenerate.TabIndex = 3
        Me.btnGenerate.Text = "btnGenerate"
        '
        'TCACPriceMain
        '
        Me.TCACPriceMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCACPriceMain.Location = New System.Drawing.Point(0, 110)
        Me.TCACPriceMain.Name = "TCACPriceMain"
        Me.TCACPriceMain.SelectedTabPage = Me.TPACUnitPrice
        Me.TCACPriceMain.Size = New System.Drawing.Size(1217, 565)
        Me.TCACPriceMain.TabIndex = 8
        Me.TCACPriceMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TPACUnitPrice, Me.TPACInvPools})
        '
        'TPACUnitPrice
        '
        Me.TPACUnitPrice.Controls.Add(Me.grpACMain)
        Me.TPACUnitPrice.Controls.Add(Me.gcProcessUpdate)
        Me.TPACUnitPrice.Name = "TPACUnitPrice"
        Me.TPACUnitPrice.Size = New System.Drawing.Size(1211, 537)
        Me.TPACUnitPrice.Text = "TPACUnitPrice"
        '
        'grpACMain
        '
        Me.grpACMain.Controls.Add(Me.gcACPricingMain)
        Me.grpACMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpACMain.Location = New System.Drawing.Point(0, 0)
        Me.grpACMain.Name = "grpACMain"
        Me.grpACMain.Size = New System.Drawing.Size(1017, 537)
        Me.grpACMain.TabIndex = 9
        Me.grpACMain.Text = "grpACMain"
        '
        'gcACPricingMain
        '
        Me.gcACPricingMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcACPricingMain.Location = New System.Drawing.Point(2, 20)
        Me.gcACPricingMain.MainView = Me.gvACPricingMain
        Me.gcACPricingMain.Name = "gcACPricingMain"
        Me.gcACPricingMain.Size = New System.Drawing.Size(1013, 515)
        Me.gcACPricingMain.TabIndex = 10
        Me.gcACPricingMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvACPricingMain})
        '
        'gvACPricingMain
        '
        Me.gvACPricingMain.Appearance.FocusedRow.BackColor = System.Drawing.Color.White
        Me.gvACPricingMain.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.gvACPricingMain.Appearance.FocusedRow.Options.UseBackColor = True
        Me.gvACPricingMain.Appearance.FocusedRow.Options.UseForeColor = True
        Me.gvACPricingMain.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvACPricingMain.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvACPricingMain.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvACPricingMain.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvACPricingMain.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.gvACPricingMain.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvACPricingMain.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccuFundCode, Me.gccuFundName, Me.gccValDate, Me.gccLastValDate, Me.gccNAV, Me.gccBuyPrice, Me.gccSellPrice, Me.LastBuyPrice, Me.LastSellPrice, Me.gccCheck1, Me.gccCloseFlag})
        GridFormatRule1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        GridFormatRule1.Appearance.Options.UseBackColor = True
        GridFormatRule1.Column = Me.gccCloseFlag
        GridFormatRule1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        GridFormatRule1.Value1 = "T"
        GridFormatRule2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        GridFormatRule2.Appearance.ForeColor = System.Drawing.Color.Black
        GridFormatRule2.Appearance.Options.UseBackColor = True
        GridFormatRule2.Appearance.Options.UseForeColor = True
        GridFormatRule2.Column = Me.gccCheck1
        GridFormatRule2.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        GridFormatRule2.Value1 = "0"
        GridFormatRule3.Appearance.ForeColor = System.Drawing.Color.Red
        GridFormatRule3.Appearance.Options.UseForeColor = True
        GridFormatRule3.Column = Me.gccCheck1
        GridFormatRule3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        GridFormatRule3.Value1 = "0"
        Me.gvACPricingMain.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {GridFormatRule1, GridFormatRule2, GridFormatRule3})
        Me.gvACPricingMain.GridControl = Me.gcACPricingMain
        Me.gvACPricingMain.Name = "gvACPricingMain"
        Me.gvACPricingMain.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvACPricingMain.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Width = 42
        '
        'gccuFundCode
        '
        Me.gccuFundCode.Caption = "gccuFundCode"
        Me.gccuFundCode.FieldName = "uFundCode"
        Me.gccuFundCode.Name = "gccuFundCode"
        Me.gccuFundCode.OptionsColumn.AllowEdit = False
        Me.gccuFundCode.Visible = True
        Me.gccuFundCode.VisibleIndex = 0
        Me.gccuFundCode.Width = 74
        '
        'gccuFundName
        '
        Me.gccuFundName.Caption = "gccuFundName"
        Me.gccuFundName.FieldName = "uFundName"
        Me.gccuFundName.Name = "gccuFundName"
        Me.gccuFundName.OptionsColumn.AllowEdit = False
        Me.gccuFundName.Visible = True
        Me.gccuFundName.VisibleIndex = 1
        Me.gccuFundName.Width = 91
        '
        'gccValDate
        '
        Me.gccValDate.Caption = "gccValDate"
        Me.gccValDate.FieldName = "ValueDate"
        Me.gccValDate.Name = "gccValDate"
        Me.gccValDate.OptionsColumn.AllowEdit = False
        Me.gccValDate.Visible = True
        Me.gccValDate.VisibleIndex = 2
        Me.gccValDate.Width = 91
        '
        'gccLastValDate
        '
        Me.gccLastValDate.Caption = "gccLastValDate"
        Me.gccLastValDate.FieldName = "LastValueDate"
        Me.gccLastValDate.Name = "gccLastValDate"
        Me.gccLastValDate.OptionsColumn.AllowEdit = False
        Me.gccLastValDate.Visible = True
        Me.gccLastValDate.VisibleIndex = 3
        Me.gccLastValDate.Width = 91
        '
        'gccNAV
        '
        Me.gccNAV.Caption = "gccNAV"
        Me.gccNAV.DisplayFormat.FormatString = "n2"
        Me.gccNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNAV.FieldName = "NAV"
        Me.gccNAV.Name = "gccNAV"
        Me.gccNAV.OptionsColumn.AllowEdit = False
        Me.gccNAV.Visible = True
        Me.gccNAV.VisibleIndex = 4
        Me.gccNAV.Width = 71
        '
        'gccBuyPrice
        '
        Me.gccBuyPrice.Caption = "gccBuyPrice"
        Me.gccBuyPrice.DisplayFormat.FormatString = "n4"
        Me.gccBuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBuyPrice.FieldName = "BuyPrice"
        Me.gccBuyPrice.Name = "gccBuyPrice"
        Me.gccBuyPrice.OptionsColumn.AllowEdit = False
        Me.gccBuyPrice.Visible = True
        Me.gccBuyPrice.VisibleIndex = 5
        Me.gccBuyPrice.Width = 91
        '
        'gccSellPrice
        '
        Me.gccSellPrice.Caption = "gccSellPrice"
        Me.gccSellPrice.DisplayFormat.FormatString = "n4"
        Me.gccSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSellPrice.FieldName = "SellPrice"
        Me.gccSellPrice.Name = "gccSellPrice"
        Me.gccSellPrice.OptionsColumn.AllowEdit = False
        Me.gccSellPrice.Visible = True
        Me.gccSellPrice.VisibleIndex = 6
        Me.gccSellPrice.Width = 91
        '
        'LastBuyPrice
        '
        Me.LastBuyPrice.Caption = "LastBuyPrice"
        Me.LastBuyPrice.DisplayFormat.FormatString = "n4"
        Me.LastBuyPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LastBuyPrice.FieldName = "LastBuyPrice"
        Me.LastBuyPrice.Name = "LastBuyPrice"
        Me.LastBuyPrice.OptionsColumn.AllowEdit = False
        Me.LastBuyPrice.Visible = True
        Me.LastBuyPrice.VisibleIndex = 7
        Me.LastBuyPrice.Width = 71
        '
        'LastSellPrice
        '
        Me.LastSellPrice.Caption = "LastSellPrice"
        Me.LastSellPrice.DisplayFormat.FormatString = "n4"
        Me.LastSellPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LastSellPrice.FieldName = "LastSellPrice"
        Me.LastSellPrice.Name = "LastSellPrice"
        Me.LastSellPrice.OptionsColumn.AllowEdit = False
        Me.LastSellPrice.Visible = True
        Me.LastSellPrice.VisibleIndex = 8
        Me.LastSellPrice.Width = 71
        '
        'gcProcessUpdate
        '
        Me.gcProcessUpdate.Controls.Add(Me.MemoEditProcUpdate)
        Me.gcProcessUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.gcProcessUpdate.Location = New System.Drawing.Point(1017, 0)
        Me.gcProcessUpdate.Name = "gcProcessUpdate"
        Me.gcProcessUpdate.Size = New System.Drawing.Size(194, 537)
        Me.gcProcessUpdate.TabIndex = 11
        Me.gcProcessUpdate.Text = "gcProcessUpdate"
        '
        'MemoEditProcUpdate
        '
        Me.MemoEditProcUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEditProcUpdate.Location = New System.Drawing.Point(2, 20)
        Me.MemoEditProcUpdate.Name = "MemoEditProcUpdate"
        Me.MemoEditProcUpdate.Properties.AllowFocused = False
        Me.MemoEditProcUpdate.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.MemoEditProcUpdate.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.MemoEditProcUpdate.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.MemoEditProcUpdate.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.MemoEditProcUpdate.Properties.ReadOnly = True
        Me.MemoEditProcUpdate.Size = New System.Drawing.Size(190, 515)
        Me.MemoEditProcUpdate.TabIndex = 12
        '
        'TPACInvPools
        '
        Me.TPACInvPools.Controls.Add(Me.PvtGCInvPool)
        Me.TPACInvPools.Name = "TPACInvPools"
        Me.TPACInvPools.Size = New System.Drawing.Size(1211, 537)
        Me.TPACInvPools.Text = "TPACInvPools"
        '
        'PvtGCInvPool
        '
        Me.PvtGCInvPool.Appearance.Cell.BackColor = System.Drawing.Color.White
        Me.PvtGCInvPool.Appearance.Cell.Options.UseBackColor = True
        Me.PvtGCInvPool.Appearance.CustomTotalCell.BackColor = System.Drawing.Color.Aqua
        Me.PvtGCInvPool.Appearance.CustomTotalCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PvtGCInvPool.Appearance.CustomTotalCell.Options.UseBackColor = True
        Me.PvtGCInvPool.Appearance.CustomTotalCell.Options.UseFont = True
        Me.PvtGCInvPool.Appearance.FieldValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PvtGCInvPool.Appearance.FieldValue.Options.UseBackColor = True
        Me.PvtGCInvPool.Appearance.FieldValueGrandTotal.BackColor = System.Drawing.Color.Cyan
        Me.PvtGCInvPool.Appearance.FieldValueGrandTotal.Options.UseBackColor = True
        Me.PvtGCInvPool.Appearance.FieldValueTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PvtGCInvPool.Appearance.FieldValueTotal.Options.UseBackColor = True
        Me.PvtGCInvPool.AppearancePrint.CustomTotalCell.BackColor = System.Drawing.Color.White
        Me.PvtGCInvPool.AppearancePrint.CustomTotalCell.Options.UseBackColor = True
        Me.PvtGCInvPool.AppearancePrint.FieldValueTotal.BackColor = System.Drawing.Color.White
        Me.PvtGCInvPool.AppearancePrint.FieldValueTotal.Options.UseBackColor = True
        Me.PvtGCInvPool.AppearancePrint.GrandTotalCell.BackColor = System.Drawing.Color.White
        Me.PvtGCInvPool.AppearancePrint.GrandTotalCell.Options.UseBackColor = True
        Me.PvtGCInvPool.AppearancePrint.TotalCell.BackColor = System.Drawing.Color.White
        Me.PvtGCInvPool.AppearancePrint.TotalCell.Options.UseBackColor = True
        Me.PvtGCInvPool.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PvtGCInvPool.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.pvtInvPool, Me.pvtGridType, Me.pvtGridItems, Me.PvtGridTotal})
        PivotGridFormatRule1.Appearance.ForeColor = System.Drawing.Color.Red
        PivotGridFormatRule1.Appearance.Options.UseForeColor = True
        PivotGridFormatRule1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        PivotGridFormatRule1.FieldName = ""
        PivotGridFormatRule1.Value1 = "0"
        Me.PvtGCInvPool.FormatConditions.AddRange(New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition() {PivotGridFormatRule1})
        Me.PvtGCInvPool.Location = New System.Drawing.Point(0, 0)
        Me.PvtGCInvPool.Name = "PvtGCInvPool"
        Me.PvtGCInvPool.OptionsPrint.UsePrintAppearance = True
        Me.PvtGCInvPool.OptionsView.ShowColumnHeaders = False
        Me.PvtGCInvPool.OptionsView.ShowDataHeaders = False
        Me.PvtGCInvPool.OptionsView.ShowFilterHeaders = False
        Me.PvtGCInvPool.OptionsView.ShowRowGrandTotalHeader = False
        Me.PvtGCInvPool.OptionsView.ShowRowGrandTotals = False
        Me.PvtGCInvPool.Size = New System.Drawing.Size(1211, 537)
        Me.PvtGCInvPool.TabIndex = 2
        '
        'pvtInvPool
        '
        Me.pvtInvPool.Appearance.Header.Options.UseTextOptions = True
        Me.pvtInvPool.Appearance.Header.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.pvtInvPool.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.pvtInvPool.AreaIndex = 0
        Me.pvtInvPool.Caption = "pvtInvPool"
        Me.pvtInvPool.FieldName = "InvPools"
        Me.pvtInvPool.Name = "pvtInvPool"
        '
        'pvtGridType
        '
        Me.pvtGridType.Appearance.CellTotal.BackColor = System.Drawing.Color.White
        Me.pvtGridType.Appearance.CellTotal.Options.UseBackColor = True
        Me.pvtGridType.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.pvtGridType.AreaIndex = 0
        Me.pvtGridType.Caption = "pvtGridType"
        Me.pvtGridType.FieldName = "Type"
        Me.pvtGridType.Name = "pvtGridType"
        Me.pvtGridType.Options.AllowEdit = False
        Me.pvtGridType.Options.ReadOnly = True
        Me.pvtGridType.ToolTips.HeaderText = "Types"
        Me.pvtGridType.TotalValueFormat.FormatString = "n2"
        Me.pvtGridType.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.pvtGridType.ValueFormat.FormatString = "n2"
        Me.pvtGridType.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.pvtGridType.Width = 180
        '
        'pvtGridItems
        '
        Me.pvtGridItems.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.pvtGridItems.AreaIndex = 1
        Me.pvtGridItems.Caption = "pvtGridItems"
        Me.pvtGridItems.FieldName = "Items"
        Me.pvtGridItems.Name = "pvtGridItems"
        Me.pvtGridItems.Options.ReadOnly = True
        Me.pvtGridItems.ToolTips.HeaderText = "Items"
        Me.pvtGridItems.TotalValueFormat.FormatString = "n2"
        Me.pvtGridItems.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.pvtGridItems.ValueFormat.FormatString = "n2"
        Me.pvtGridItems.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.pvtGridItems.Width = 150
        '
        'PvtGridTotal
        '
        Me.PvtGridTotal.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PvtGridTotal.AreaIndex = 0
        Me.PvtGridTotal.Caption = "PvtGridTotal"
        Me.PvtGridTotal.CellFormat.FormatString = "n2"
        Me.PvtGridTotal.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PvtGridTotal.GrandTotalCellFormat.FormatString = "n2"
        Me.PvtGridTotal.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PvtGridTotal.Name = "PvtGridTotal"
        Me.PvtGridTotal.ToolTips.HeaderText = "Total"
        Me.PvtGridTotal.TotalValueFormat.FormatString = """#,##0.0000;(#,##0.0000);0.00"""
        Me.PvtGridTotal.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PvtGridTotal.UnboundFieldName = "Total"
        Me.PvtGridTotal.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.PvtGridTotal.ValueFormat.FormatString = """#,##0.0000;(#,##0.0000);0.00"""
        Me.PvtGridTotal.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'UcRUPACMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TCACPriceMain)
        Me.Controls.Add(Me.gcMACMain)
        Me.Name = "UcRUPACMain"
        Me.Size = New System.Drawing.Size(1217, 675)
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMACMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcMACMain.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TCACPriceMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TCACPriceMain.ResumeLayout(False)
        Me.TPACUnitPrice.ResumeLayout(False)
        CType(Me.grpACMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpACMain.ResumeLayout(False)
        CType(Me.gcACPricingMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvACPricingMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcProcessUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcProcessUpdate.ResumeLayout(False)
        CType(Me.MemoEditProcUpdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPACInvPools.ResumeLayout(False)
        CType(Me.PvtGCInvPool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtpValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcMACMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCloseFund As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInput As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TCACPriceMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TPACUnitPrice As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpACMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcACPricingMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvACPricingMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccuFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccuFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLastValDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastBuyPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastSellPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCheck1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCloseFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProcessUpdate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MemoEditProcUpdate As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TPACInvPools As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PvtGCInvPool As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents pvtInvPool As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents pvtGridType As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents pvtGridItems As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PvtGridTotal As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents cmbPoolID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPoolID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnChangeDate As DevExpress.XtraEditors.SimpleButton
End Class
