<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRCOmnibusPlacementEdit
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGlobalLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblPlacementDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblPaymentEntity = New DevExpress.XtraEditors.LabelControl()
        Me.gcDetail = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvOmnibusGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCustodian = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRollOverFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvAccruedValuation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "GridColumn25"
        Me.GridColumn25.FieldName = "Breach"
        Me.GridColumn25.MinWidth = 23
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Width = 87
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1050, 98)
        Me.GroupControl1.TabIndex = 15
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnDelete)
        Me.PanelControl1.Controls.Add(Me.btnGlobalLimit)
        Me.PanelControl1.Controls.Add(Me.btnUpload)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(714, 26)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(334, 70)
        Me.PanelControl1.TabIndex = 67
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.ImageOptions.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnDelete.Location = New System.Drawing.Point(12, 0)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(108, 70)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "btnDelete"
        Me.btnDelete.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'btnGlobalLimit
        '
        Me.btnGlobalLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGlobalLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGlobalLimit.ImageOptions.Image = My.Resources.Resources.List
        Me.btnGlobalLimit.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnGlobalLimit.Location = New System.Drawing.Point(120, 0)
        Me.btnGlobalLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGlobalLimit.Name = "btnGlobalLimit"
        Me.btnGlobalLimit.Size = New System.Drawing.Size(103, 70)
        Me.btnGlobalLimit.TabIndex = 4
        Me.btnGlobalLimit.Text = "btnGlobalLimit"
        Me.btnGlobalLimit.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.btnGlobalLimit.Visible = False
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpload.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnUpload.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnUpload.Location = New System.Drawing.Point(223, 0)
        Me.btnUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(111, 70)
        ToolTipTitleItem1.Text = "Save Cash Flow"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Save today cash flow."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnUpload.SuperTip = SuperToolTip1
        Me.btnUpload.TabIndex = 3
        Me.btnUpload.Text = "btnUpload"
        Me.btnUpload.ToolTip = "Send transactions to server"
        Me.btnUpload.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.lblPlacementDate)
        Me.PanelControl3.Controls.Add(Me.btnLoadAll)
        Me.PanelControl3.Controls.Add(Me.dtMaturityDate)
        Me.PanelControl3.Controls.Add(Me.CmbFI)
        Me.PanelControl3.Controls.Add(Me.lblPaymentEntity)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(2, 26)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(415, 70)
        Me.PanelControl3.TabIndex = 66
        '
        'lblPlacementDate
        '
        Me.lblPlacementDate.Location = New System.Drawing.Point(12, 47)
        Me.lblPlacementDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPlacementDate.Name = "lblPlacementDate"
        Me.lblPlacementDate.Size = New System.Drawing.Size(98, 16)
        Me.lblPlacementDate.TabIndex = 62
        Me.lblPlacementDate.Text = "lblPlacementDate"
        '
        'btnLoadAll
        '
        Me.btnLoadAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnLoadAll.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnLoadAll.ImageOptions.Location = CType(4, DevExpress.XtraEditors.ImageLocation)
        Me.btnLoadAll.Location = New System.Drawing.Point(322, 0)
        Me.btnLoadAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(93, 70)
        Me.btnLoadAll.TabIndex = 65
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.AllowDrop = True
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(141, 43)
        Me.dtMaturityDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.AllowFocused = False
        Me.dtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.dtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMaturityDate.Size = New System.Drawing.Size(174, 22)
        ToolTipTitleItem2.Text = "Maturity Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please select the Maturity Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtMaturityDate.SuperTip = SuperToolTip2
        Me.dtMaturityDate.TabIndex = 61
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(141, 12)
        Me.CmbFI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem3.Text = "Financial Institution"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to view Financial Institution."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 408
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(174, 22)
        ToolTipTitleItem4.Text = "Financial Institution"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Key In and Press ""Enter"""
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbFI.SuperTip = SuperToolTip4
        Me.CmbFI.TabIndex = 61
        '
        'lblPaymentEntity
        '
        Me.lblPaymentEntity.Location = New System.Drawing.Point(12, 15)
        Me.lblPaymentEntity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblPaymentEntity.Name = "lblPaymentEntity"
        Me.lblPaymentEntity.Size = New System.Drawing.Size(93, 16)
        Me.lblPaymentEntity.TabIndex = 62
        Me.lblPaymentEntity.Text = "lblPaymentEntity"
        '
        'gcDetail
        '
        Me.gcDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDetail.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.gcDetail.Location = New System.Drawing.Point(0, 98)
        Me.gcDetail.MainView = Me.GridView2
        Me.gcDetail.Margin = New System.Windows.Forms.Padding(2)
        Me.gcDetail.Name = "gcDetail"
        Me.gcDetail.Size = New System.Drawing.Size(1050, 640)
        Me.gcDetail.TabIndex = 17
        Me.gcDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.GroupFooter.Image = My.Resources.Resources.Fendaren_Counter_Party_Group
        Me.GridView2.Appearance.GroupFooter.Options.UseImage = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvOmnibusGroup, Me.GvFundCode, Me.GvFundName, Me.GvCustodian, Me.GvCashAvailable, Me.GvInjectionWithdrawal, Me.GvPlacement, Me.GvBankBalance, Me.GvRate, Me.GvTenor, Me.GvPlacementType, Me.GvFinancialInstitution, Me.GvFIDealer, Me.GvBankAccount, Me.GvPlaceDate, Me.GvMaturityDate, Me.GvRollOverFlag, Me.GvAccruedValuation, Me.GvRemark, Me.GridColumn22, Me.GridColumn23, Me.GridColumn25, Me.GridColumn27, Me.GridColumn28, Me.GvSelect, Me.GridColumn4})
        Me.GridView2.DetailHeight = 431
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn25
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView2.GridControl = Me.gcDetail
        Me.GridView2.GroupCount = 1
        Me.GridView2.GroupRowHeight = 62
        Me.GridView2.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Injection", Me.GvInjectionWithdrawal, "{0:#,##.##;(#,##.##);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FaceValue", Me.GvPlacement, "{0:#,##.##;(#,##.##);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CashAvailable", Me.GvCashAvailable, "{0:#,##.##;(#,##.##);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CashLeft", Me.GvBankBalance, "{0:#,##.##;(#,##.##);0.00}")})
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.GroupDrawMode = CType(2, DevExpress.XtraGrid.Views.Grid.GroupDrawMode)
        Me.GridView2.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvOmnibusGroup, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView2.ViewCaption = "Placements"
        '
        'GvOmnibusGroup
        '
        Me.GvOmnibusGroup.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvOmnibusGroup.AppearanceCell.Options.UseBackColor = True
        Me.GvOmnibusGroup.Caption = "GvOmnibusGroup"
        Me.GvOmnibusGroup.FieldName = "SettleGroup"
        Me.GvOmnibusGroup.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Value
        Me.GvOmnibusGroup.MinWidth = 87
        Me.GvOmnibusGroup.Name = "GvOmnibusGroup"
        Me.GvOmnibusGroup.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvOmnibusGroup.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GvOmnibusGroup.Width = 87
        '
        'GvFundCode
        '
        Me.GvFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFundCode.AppearanceHeader.Options.UseFont = True
        Me.GvFundCode.Caption = "GvFundCode"
        Me.GvFundCode.FieldName = "qFundCode"
        Me.GvFundCode.MinWidth = 87
        Me.GvFundCode.Name = "GvFundCode"
        Me.GvFundCode.OptionsColumn.AllowEdit = False
        Me.GvFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvFundCode.OptionsColumn.FixedWidth = True
        Me.GvFundCode.Visible = True
        Me.GvFundCode.VisibleIndex = 1
        Me.GvFundCode.Width = 117
        '
        'GvFundName
        '
        Me.GvFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFundName.AppearanceHeader.Options.UseFont = True
        Me.GvFundName.Caption = "GvFundName"
        Me.GvFundName.FieldName = "FundName"
        Me.GvFundName.MinWidth = 175
        Me.GvFundName.Name = "GvFundName"
        Me.GvFundName.OptionsColumn.AllowEdit = False
        Me.GvFundName.OptionsColumn.FixedWidth = True
        Me.GvFundName.Visible = True
        Me.GvFundName.VisibleIndex = 2
        Me.GvFundName.Width = 292
        '
        'GvCustodian
        '
        Me.GvCustodian.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCustodian.AppearanceHeader.Options.UseFont = True
        Me.GvCustodian.Caption = "GvCustodian"
        Me.GvCustodian.FieldName = "CustodianCode"
        Me.GvCustodian.MinWidth = 87
        Me.GvCustodian.Name = "GvCustodian"
        Me.GvCustodian.OptionsColumn.AllowEdit = False
        Me.GvCustodian.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvCustodian.OptionsColumn.FixedWidth = True
        Me.GvCustodian.Visible = True
        Me.GvCustodian.VisibleIndex = 3
        Me.GvCustodian.Width = 87
        '
        'GvCashAvailable
        '
        Me.GvCashAvailable.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCashAvailable.AppearanceHeader.Options.UseFont = True
        Me.GvCashAvailable.Caption = "GvCashAvailable"
        Me.GvCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashAvailable.FieldName = "CashAvailable"
        Me.GvCashAvailable.MinWidth = 87
        Me.GvCashAvailable.Name = "GvCashAvailable"
        Me.GvCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvCashAvailable.OptionsColumn.FixedWidth = True
        Me.GvCashAvailable.Visible = True
        Me.GvCashAvailable.VisibleIndex = 4
        Me.GvCashAvailable.Width = 117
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
        Me.GvInjectionWithdrawal.MinWidth = 87
        Me.GvInjectionWithdrawal.Name = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvInjectionWithdrawal.OptionsColumn.FixedWidth = True
        Me.GvInjectionWithdrawal.Visible = True
        Me.GvInjectionWithdrawal.VisibleIndex = 5
        Me.GvInjectionWithdrawal.Width = 117
        '
        'GvPlacement
        '
        Me.GvPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvPlacement.Caption = "GvPlacement"
        Me.GvPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPlacement.FieldName = "FaceValue"
        Me.GvPlacement.MinWidth = 87
        Me.GvPlacement.Name = "GvPlacement"
        Me.GvPlacement.OptionsColumn.AllowEdit = False
        Me.GvPlacement.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPlacement.OptionsColumn.FixedWidth = True
        Me.GvPlacement.Visible = True
        Me.GvPlacement.VisibleIndex = 6
        Me.GvPlacement.Width = 117
        '
        'GvBankBalance
        '
        Me.GvBankBalance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankBalance.AppearanceHeader.Options.UseFont = True
        Me.GvBankBalance.Caption = "GvBankBalance"
        Me.GvBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvBankBalance.FieldName = "CashLeft"
        Me.GvBankBalance.MinWidth = 87
        Me.GvBankBalance.Name = "GvBankBalance"
        Me.GvBankBalance.OptionsColumn.AllowEdit = False
        Me.GvBankBalance.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvBankBalance.OptionsColumn.FixedWidth = True
        Me.GvBankBalance.Visible = True
        Me.GvBankBalance.VisibleIndex = 7
        Me.GvBankBalance.Width = 117
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.DisplayFormat.FormatString = "{0:#.####}"
        Me.GvRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvRate.FieldName = "Rate"
        Me.GvRate.GroupFormat.FormatString = "{0:#.####}"
        Me.GvRate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvRate.MinWidth = 23
        Me.GvRate.Name = "GvRate"
        Me.GvRate.OptionsColumn.FixedWidth = True
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 8
        Me.GvRate.Width = 58
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenor"
        Me.GvTenor.MinWidth = 23
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.OptionsColumn.FixedWidth = True
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 9
        Me.GvTenor.Width = 58
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "qCshType"
        Me.GvPlacementType.MinWidth = 23
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.OptionsColumn.FixedWidth = True
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 10
        Me.GvPlacementType.Width = 87
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "qCPCode"
        Me.GvFinancialInstitution.MinWidth = 23
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.OptionsColumn.FixedWidth = True
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 11
        Me.GvFinancialInstitution.Width = 87
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.MinWidth = 23
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.OptionsColumn.FixedWidth = True
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 12
        Me.GvFIDealer.Width = 87
        '
        'GvBankAccount
        '
        Me.GvBankAccount.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvBankAccount.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAccount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAccount.AppearanceHeader.Options.UseFont = True
        Me.GvBankAccount.Caption = "GvBankAccount"
        Me.GvBankAccount.FieldName = "SourceBankAccNo"
        Me.GvBankAccount.MinWidth = 23
        Me.GvBankAccount.Name = "GvBankAccount"
        Me.GvBankAccount.OptionsColumn.FixedWidth = True
        Me.GvBankAccount.Visible = True
        Me.GvBankAccount.VisibleIndex = 13
        Me.GvBankAccount.Width = 117
        '
        'GvPlaceDate
        '
        Me.GvPlaceDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlaceDate.AppearanceHeader.Options.UseFont = True
        Me.GvPlaceDate.Caption = "GvPlaceDate"
        Me.GvPlaceDate.FieldName = "TradeDate"
        Me.GvPlaceDate.MinWidth = 23
        Me.GvPlaceDate.Name = "GvPlaceDate"
        Me.GvPlaceDate.OptionsColumn.AllowEdit = False
        Me.GvPlaceDate.OptionsColumn.FixedWidth = True
        Me.GvPlaceDate.Visible = True
        Me.GvPlaceDate.VisibleIndex = 14
        Me.GvPlaceDate.Width = 87
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "MaturityDate"
        Me.GvMaturityDate.MinWidth = 23
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.OptionsColumn.FixedWidth = True
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 15
        Me.GvMaturityDate.Width = 87
        '
        'GvRollOverFlag
        '
        Me.GvRollOverFlag.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRollOverFlag.AppearanceCell.Options.UseBackColor = True
        Me.GvRollOverFlag.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvRollOverFlag.AppearanceHeader.Options.UseFont = True
        Me.GvRollOverFlag.Caption = "GvRollOverFlag"
        Me.GvRollOverFlag.FieldName = "RolloverFlag"
        Me.GvRollOverFlag.MinWidth = 25
        Me.GvRollOverFlag.Name = "GvRollOverFlag"
        Me.GvRollOverFlag.Visible = True
        Me.GvRollOverFlag.VisibleIndex = 16
        Me.GvRollOverFlag.Width = 109
        '
        'GvAccruedValuation
        '
        Me.GvAccruedValuation.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvAccruedValuation.AppearanceCell.Options.UseBackColor = True
        Me.GvAccruedValuation.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvAccruedValuation.AppearanceHeader.Options.UseFont = True
        Me.GvAccruedValuation.Caption = "GvAccruedValuation"
        Me.GvAccruedValuation.FieldName = "FoCshAccruedValuation"
        Me.GvAccruedValuation.MinWidth = 25
        Me.GvAccruedValuation.Name = "GvAccruedValuation"
        Me.GvAccruedValuation.Visible = True
        Me.GvAccruedValuation.VisibleIndex = 17
        Me.GvAccruedValuation.Width = 94
        '
        'GvRemark
        '
        Me.GvRemark.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GvRemark.AppearanceCell.Options.UseBackColor = True
        Me.GvRemark.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRemark.AppearanceHeader.Options.UseFont = True
        Me.GvRemark.Caption = "GvRemark"
        Me.GvRemark.FieldName = "Remarks"
        Me.GvRemark.MinWidth = 117
        Me.GvRemark.Name = "GvRemark"
        Me.GvRemark.Visible = True
        Me.GvRemark.VisibleIndex = 18
        Me.GvRemark.Width = 117
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.FieldName = "Placed"
        Me.GridColumn22.MinWidth = 23
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Width = 87
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "GridColumn23"
        Me.GridColumn23.FieldName = "New"
        Me.GridColumn23.MinWidth = 23
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Width = 87
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "Approved"
        Me.GridColumn27.MinWidth = 23
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Width = 87
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "Notes"
        Me.GridColumn28.MinWidth = 23
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Width = 87
        '
        'GvSelect
        '
        Me.GvSelect.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvSelect.AppearanceHeader.Options.UseFont = True
        Me.GvSelect.Caption = "GvSelect"
        Me.GvSelect.FieldName = "Selection"
        Me.GvSelect.MinWidth = 23
        Me.GvSelect.Name = "GvSelect"
        Me.GvSelect.Visible = True
        Me.GvSelect.VisibleIndex = 0
        Me.GvSelect.Width = 87
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "qStockCode"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Width = 87
        '
        'UcRCOmnibusPlacementEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcDetail)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRCOmnibusPlacementEdit"
        Me.Size = New System.Drawing.Size(1050, 738)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoadAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbFI As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPaymentEntity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvOmnibusGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCustodian As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvCashAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInjectionWithdrawal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvBankBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTenor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlacementType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvBankAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvPlaceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFIDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnGlobalLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblPlacementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GvRollOverFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvAccruedValuation As DevExpress.XtraGrid.Columns.GridColumn

End Class
