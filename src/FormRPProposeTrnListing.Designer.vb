<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRPProposeTrnListing
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GcProposeList = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.GcProposeTrnList = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAdjustment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInterestDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAcc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPaymentEntity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRolloverFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAccruedValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GcProposeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcProposeList.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GcProposeTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcProposeList
        '
        Me.GcProposeList.Controls.Add(Me.PanelControl3)
        Me.GcProposeList.Controls.Add(Me.chkSelectAll)
        Me.GcProposeList.Controls.Add(Me.cmbFundCode)
        Me.GcProposeList.Controls.Add(Me.dtValueDate)
        Me.GcProposeList.Controls.Add(Me.lblFund)
        Me.GcProposeList.Controls.Add(Me.lblValueDate)
        Me.GcProposeList.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcProposeList.Location = New System.Drawing.Point(0, 0)
        Me.GcProposeList.Name = "GcProposeList"
        Me.GcProposeList.Size = New System.Drawing.Size(1199, 101)
        Me.GcProposeList.TabIndex = 0
        Me.GcProposeList.Text = "GcProposeList"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.btnList)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(1071, 23)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(126, 76)
        Me.PanelControl3.TabIndex = 68
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(31, 15)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(90, 58)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "btnList"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(12, 76)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 18)
        Me.chkSelectAll.TabIndex = 4
        Me.chkSelectAll.ToolTip = "Checked to select all of the transaction show in the grid to settle"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(87, 50)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 2
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(87, 24)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtValueDate.Size = New System.Drawing.Size(150, 20)
        Me.dtValueDate.TabIndex = 1
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(12, 53)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 1
        Me.lblFund.Text = "lblFund"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(12, 27)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 0
        Me.lblValueDate.Text = "lblValueDate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 468)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1199, 68)
        Me.PanelControl1.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnUpdate)
        Me.PanelControl2.Controls.Add(Me.btnDelete)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(768, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(429, 64)
        Me.PanelControl2.TabIndex = 0
        '
        'btnUpdate
        '
        Me.btnUpdate.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdate.Location = New System.Drawing.Point(246, 2)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(90, 58)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "btnUpdate"
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelete.Location = New System.Drawing.Point(336, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 58)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "btnDelete"
        '
        'GcProposeTrnList
        '
        Me.GcProposeTrnList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcProposeTrnList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GcProposeTrnList.Location = New System.Drawing.Point(0, 101)
        Me.GcProposeTrnList.MainView = Me.GridView1
        Me.GcProposeTrnList.Margin = New System.Windows.Forms.Padding(2)
        Me.GcProposeTrnList.Name = "GcProposeTrnList"
        Me.GcProposeTrnList.Size = New System.Drawing.Size(1199, 367)
        Me.GcProposeTrnList.TabIndex = 19
        Me.GcProposeTrnList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView3})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvValueDate, Me.GvSelection, Me.GvFund, Me.GvPrinciple, Me.GvProfit, Me.GvAdjustment, Me.GvInjectionWithdrawal, Me.GvTotalPlacement, Me.GvRate, Me.GvTenor, Me.GvInterestDue, Me.GvPlacementType, Me.GvSettCurrency, Me.GvFinancialInstitution, Me.GvTradeDate, Me.GvMaturityDate, Me.GvFIDealer, Me.GvBankAcc, Me.GvPaymentEntity, Me.GvRemark, Me.GridColumn17, Me.GridColumn18, Me.GridColumn22, Me.GridColumn26, Me.GridColumn24, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GvRolloverFlag, Me.GvAccruedValuation})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.GcProposeTrnList
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckAllDetails
        Me.GridView1.OptionsView.BestFitMaxRowCount = 1
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFinancialInstitution, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvFund, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'GvValueDate
        '
        Me.GvValueDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvValueDate.AppearanceHeader.Options.UseFont = True
        Me.GvValueDate.Caption = "GvValueDate"
        Me.GvValueDate.FieldName = "ValueDate"
        Me.GvValueDate.MinWidth = 70
        Me.GvValueDate.Name = "GvValueDate"
        Me.GvValueDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvValueDate.OptionsColumn.FixedWidth = True
        Me.GvValueDate.OptionsFilter.AllowAutoFilter = False
        Me.GvValueDate.OptionsFilter.AllowFilter = False
        Me.GvValueDate.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.GvValueDate.Visible = True
        Me.GvValueDate.VisibleIndex = 16
        Me.GvValueDate.Width = 70
        '
        'GvSelection
        '
        Me.GvSelection.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSelection.AppearanceHeader.Options.UseFont = True
        Me.GvSelection.Caption = "GvSelection"
        Me.GvSelection.FieldName = "Selection"
        Me.GvSelection.MinWidth = 70
        Me.GvSelection.Name = "GvSelection"
        Me.GvSelection.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvSelection.OptionsColumn.FixedWidth = True
        Me.GvSelection.OptionsFilter.AllowAutoFilter = False
        Me.GvSelection.OptionsFilter.AllowFilter = False
        Me.GvSelection.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.GvSelection.Visible = True
        Me.GvSelection.VisibleIndex = 0
        Me.GvSelection.Width = 70
        '
        'GvFund
        '
        Me.GvFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFund.AppearanceHeader.Options.UseFont = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.MinWidth = 100
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GvFund.OptionsColumn.FixedWidth = True
        Me.GvFund.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 1
        Me.GvFund.Width = 150
        '
        'GvPrinciple
        '
        Me.GvPrinciple.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPrinciple.AppearanceHeader.Options.UseFont = True
        Me.GvPrinciple.Caption = "GvPrinciple"
        Me.GvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPrinciple.FieldName = "MaturityPrinciple"
        Me.GvPrinciple.MinWidth = 80
        Me.GvPrinciple.Name = "GvPrinciple"
        Me.GvPrinciple.OptionsColumn.AllowEdit = False
        Me.GvPrinciple.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvPrinciple.OptionsColumn.FixedWidth = True
        Me.GvPrinciple.Visible = True
        Me.GvPrinciple.VisibleIndex = 2
        Me.GvPrinciple.Width = 80
        '
        'GvProfit
        '
        Me.GvProfit.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvProfit.AppearanceHeader.Options.UseFont = True
        Me.GvProfit.Caption = "GvProfit"
        Me.GvProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvProfit.FieldName = "InterestRM"
        Me.GvProfit.MinWidth = 60
        Me.GvProfit.Name = "GvProfit"
        Me.GvProfit.OptionsColumn.AllowEdit = False
        Me.GvProfit.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvProfit.OptionsColumn.FixedWidth = True
        Me.GvProfit.Visible = True
        Me.GvProfit.VisibleIndex = 3
        Me.GvProfit.Width = 60
        '
        'GvAdjustment
        '
        Me.GvAdjustment.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvAdjustment.AppearanceCell.Options.UseBackColor = True
        Me.GvAdjustment.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvAdjustment.AppearanceHeader.Options.UseFont = True
        Me.GvAdjustment.Caption = "GvAdjustment"
        Me.GvAdjustment.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvAdjustment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvAdjustment.FieldName = "Adjustment"
        Me.GvAdjustment.MinWidth = 75
        Me.GvAdjustment.Name = "GvAdjustment"
        Me.GvAdjustment.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvAdjustment.OptionsColumn.FixedWidth = True
        Me.GvAdjustment.Visible = True
        Me.GvAdjustment.VisibleIndex = 4
        '
        'GvInjectionWithdrawal
        '
        Me.GvInjectionWithdrawal.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvInjectionWithdrawal.AppearanceCell.Options.UseBackColor = True
        Me.GvInjectionWithdrawal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInjectionWithdrawal.AppearanceHeader.Options.UseFont = True
        Me.GvInjectionWithdrawal.Caption = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInjectionWithdrawal.FieldName = "Injection"
        Me.GvInjectionWithdrawal.MinWidth = 120
        Me.GvInjectionWithdrawal.Name = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvInjectionWithdrawal.OptionsColumn.FixedWidth = True
        Me.GvInjectionWithdrawal.Visible = True
        Me.GvInjectionWithdrawal.VisibleIndex = 5
        Me.GvInjectionWithdrawal.Width = 120
        '
        'GvTotalPlacement
        '
        Me.GvTotalPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTotalPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvTotalPlacement.Caption = "GvTotalPlacement"
        Me.GvTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPlacement.FieldName = "FaceValue"
        Me.GvTotalPlacement.MinWidth = 100
        Me.GvTotalPlacement.Name = "GvTotalPlacement"
        Me.GvTotalPlacement.OptionsColumn.AllowEdit = False
        Me.GvTotalPlacement.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvTotalPlacement.OptionsColumn.FixedWidth = True
        Me.GvTotalPlacement.Visible = True
        Me.GvTotalPlacement.VisibleIndex = 6
        Me.GvTotalPlacement.Width = 100
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.FieldName = "NewRate"
        Me.GvRate.MinWidth = 60
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvRate.OptionsColumn.FixedWidth = True
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 7
        Me.GvRate.Width = 60
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenor"
        Me.GvTenor.MinWidth = 75
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvTenor.OptionsColumn.FixedWidth = True
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 8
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
        Me.GvInterestDue.VisibleIndex = 9
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "CashType"
        Me.GvPlacementType.MinWidth = 100
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvPlacementType.OptionsColumn.FixedWidth = True
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 10
        Me.GvPlacementType.Width = 100
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "qCPCode"
        Me.GvFinancialInstitution.MinWidth = 120
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GvFinancialInstitution.OptionsColumn.FixedWidth = True
        Me.GvFinancialInstitution.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 12
        Me.GvFinancialInstitution.Width = 120
        '
        'GvTradeDate
        '
        Me.GvTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTradeDate.AppearanceHeader.Options.UseFont = True
        Me.GvTradeDate.Caption = "GvTradeDate"
        Me.GvTradeDate.FieldName = "TradeDate"
        Me.GvTradeDate.MinWidth = 75
        Me.GvTradeDate.Name = "GvTradeDate"
        Me.GvTradeDate.OptionsColumn.AllowEdit = False
        Me.GvTradeDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvTradeDate.OptionsColumn.FixedWidth = True
        Me.GvTradeDate.Visible = True
        Me.GvTradeDate.VisibleIndex = 15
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
        Me.GvMaturityDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvMaturityDate.OptionsColumn.FixedWidth = True
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 17
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.MinWidth = 75
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvFIDealer.OptionsColumn.FixedWidth = True
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 13
        '
        'GvBankAcc
        '
        Me.GvBankAcc.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvBankAcc.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAcc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAcc.AppearanceHeader.Options.UseFont = True
        Me.GvBankAcc.Caption = "GvBankAcc"
        Me.GvBankAcc.FieldName = "SourceBankAccNo"
        Me.GvBankAcc.Name = "GvBankAcc"
        Me.GvBankAcc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvBankAcc.Visible = True
        Me.GvBankAcc.VisibleIndex = 14
        '
        'GvPaymentEntity
        '
        Me.GvPaymentEntity.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPaymentEntity.AppearanceHeader.Options.UseFont = True
        Me.GvPaymentEntity.Caption = "GvPaymentEntity"
        Me.GvPaymentEntity.FieldName = "PaymentEntity"
        Me.GvPaymentEntity.Name = "GvPaymentEntity"
        Me.GvPaymentEntity.Visible = True
        Me.GvPaymentEntity.VisibleIndex = 18
        '
        'GvRemark
        '
        Me.GvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRemark.AppearanceHeader.Options.UseFont = True
        Me.GvRemark.Caption = "GvRemark"
        Me.GvRemark.FieldName = "Remarks"
        Me.GvRemark.MinWidth = 100
        Me.GvRemark.Name = "GvRemark"
        Me.GvRemark.Visible = True
        Me.GvRemark.VisibleIndex = 19
        Me.GvRemark.Width = 100
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "GridColumn17"
        Me.GridColumn17.FieldName = "qMasterID"
        Me.GridColumn17.Name = "GridColumn17"
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "GridColumn18"
        Me.GridColumn18.FieldName = "qStockCode"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.FieldName = "qTrnCode"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "ExchgRate"
        Me.GridColumn26.Name = "GridColumn26"
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.FieldName = "New"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "qEventTrxID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "qCshTrnID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "GridColumn3"
        Me.GridColumn3.FieldName = "Cost"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "LiquidityProceed"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "Proceed"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "GridColumn6"
        Me.GridColumn6.FieldName = "CustodianCode"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GridColumn7"
        Me.GridColumn7.FieldName = "DealerKeyInBy"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "GridColumn8"
        Me.GridColumn8.FieldName = "DealerKeyInDate"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GvRolloverFlag
        '
        Me.GvRolloverFlag.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRolloverFlag.AppearanceCell.Options.UseBackColor = True
        Me.GvRolloverFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvRolloverFlag.AppearanceHeader.Options.UseFont = True
        Me.GvRolloverFlag.Caption = "RolloverFlag"
        Me.GvRolloverFlag.FieldName = "RolloverFlag"
        Me.GvRolloverFlag.Name = "GvRolloverFlag"
        Me.GvRolloverFlag.Visible = True
        Me.GvRolloverFlag.VisibleIndex = 20
        Me.GvRolloverFlag.Width = 70
        '
        'GvAccruedValuation
        '
        Me.GvAccruedValuation.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvAccruedValuation.AppearanceCell.Options.UseBackColor = True
        Me.GvAccruedValuation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvAccruedValuation.AppearanceHeader.Options.UseFont = True
        Me.GvAccruedValuation.Caption = "GvAccruedValuation"
        Me.GvAccruedValuation.FieldName = "FoCshProposeAccruedValuation"
        Me.GvAccruedValuation.Name = "GvAccruedValuation"
        Me.GvAccruedValuation.Visible = True
        Me.GvAccruedValuation.VisibleIndex = 21
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.GridControl = Me.GcProposeTrnList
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
        'GvSettCurrency
        '
        Me.GvSettCurrency.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvSettCurrency.AppearanceCell.Options.UseBackColor = True
        Me.GvSettCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvSettCurrency.AppearanceHeader.Options.UseFont = True
        Me.GvSettCurrency.Caption = "GvSettCurrency"
        Me.GvSettCurrency.FieldName = "SettCurrency"
        Me.GvSettCurrency.MinWidth = 100
        Me.GvSettCurrency.Name = "GvSettCurrency"
        Me.GvSettCurrency.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.GvSettCurrency.OptionsColumn.FixedWidth = True
        Me.GvSettCurrency.Visible = True
        Me.GvSettCurrency.VisibleIndex = 11
        Me.GvSettCurrency.Width = 100
        '
        'FormRPProposeTrnListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1199, 536)
        Me.Controls.Add(Me.GcProposeTrnList)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GcProposeList)
        Me.Name = "FormRPProposeTrnListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRPProposeTrnListing"
        CType(Me.GcProposeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcProposeList.ResumeLayout(False)
        Me.GcProposeList.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GcProposeTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcProposeList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GcProposeTrnList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPrinciple As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAdjustment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInjectionWithdrawal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotalPlacement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInterestDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacementType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFIDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvBankAcc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPaymentEntity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRolloverFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAccruedValuation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
End Class
