Partial Class UCRCOmnibusPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRCOmnibusPlacement))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacement2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExcelUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGlobalLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewPlace = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNewGroup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtBalance = New DevExpress.XtraEditors.TextEdit()
        Me.cmbRounding = New System.Windows.Forms.ComboBox()
        Me.lblBalanceOption = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundingOption = New DevExpress.XtraEditors.LabelControl()
        Me.btnLoadAll = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMaturity = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblPaymentEntity = New DevExpress.XtraEditors.LabelControl()
        Me.gcGroup = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvOmnibusGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCustodian = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTopUpNetWdl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotalPlacement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlacementType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFIDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcDetail = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvOmnibusGroup2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvFundCode2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCustodian2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvCashAvailable2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInjectionWithdrawal2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvBankBalance2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "GridColumn25"
        Me.GridColumn25.FieldName = "Breach"
        Me.GridColumn25.Name = "GridColumn25"
        '
        'GvPlacement2
        '
        Me.GvPlacement2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacement2.AppearanceHeader.Options.UseFont = True
        Me.GvPlacement2.Caption = "GvPlacement2"
        Me.GvPlacement2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvPlacement2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvPlacement2.FieldName = "Total"
        Me.GvPlacement2.MinWidth = 75
        Me.GvPlacement2.Name = "GvPlacement2"
        Me.GvPlacement2.OptionsColumn.AllowEdit = False
        Me.GvPlacement2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvPlacement2.Visible = True
        Me.GvPlacement2.VisibleIndex = 5
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "CheckExist"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1003, 89)
        Me.GroupControl1.TabIndex = 14
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnExcelUpload)
        Me.PanelControl1.Controls.Add(Me.btnGlobalLimit)
        Me.PanelControl1.Controls.Add(Me.btnRefresh)
        Me.PanelControl1.Controls.Add(Me.btnNewPlace)
        Me.PanelControl1.Controls.Add(Me.btnNewGroup)
        Me.PanelControl1.Controls.Add(Me.btnUpload)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(474, 20)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(527, 67)
        Me.PanelControl1.TabIndex = 67
        '
        'btnExcelUpload
        '
        Me.btnExcelUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcelUpload.ImageOptions.Image = CType(resources.GetObject("btnExcelUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcelUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcelUpload.Location = New System.Drawing.Point(23, 0)
        Me.btnExcelUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExcelUpload.Name = "btnExcelUpload"
        Me.btnExcelUpload.Size = New System.Drawing.Size(84, 67)
        Me.btnExcelUpload.TabIndex = 8
        Me.btnExcelUpload.Text = "btnExcelUpload"
        '
        'btnGlobalLimit
        '
        Me.btnGlobalLimit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnGlobalLimit.ImageOptions.Image = My.Resources.Resources.Issuer
        Me.btnGlobalLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGlobalLimit.Location = New System.Drawing.Point(107, 0)
        Me.btnGlobalLimit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGlobalLimit.Name = "btnGlobalLimit"
        Me.btnGlobalLimit.Size = New System.Drawing.Size(84, 67)
        Me.btnGlobalLimit.TabIndex = 7
        Me.btnGlobalLimit.Text = "btnGlobalLimit"
        Me.btnGlobalLimit.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRefresh.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnRefresh.Location = New System.Drawing.Point(191, 0)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(84, 67)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "btnRefresh"
        '
        'btnNewPlace
        '
        Me.btnNewPlace.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNewPlace.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnNewPlace.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNewPlace.Location = New System.Drawing.Point(275, 0)
        Me.btnNewPlace.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNewPlace.Name = "btnNewPlace"
        Me.btnNewPlace.Size = New System.Drawing.Size(84, 67)
        Me.btnNewPlace.TabIndex = 5
        Me.btnNewPlace.Text = "btnNewPlace"
        '
        'btnNewGroup
        '
        Me.btnNewGroup.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNewGroup.ImageOptions.Image = My.Resources.Resources.Add
        Me.btnNewGroup.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNewGroup.Location = New System.Drawing.Point(359, 0)
        Me.btnNewGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNewGroup.Name = "btnNewGroup"
        Me.btnNewGroup.Size = New System.Drawing.Size(84, 67)
        Me.btnNewGroup.TabIndex = 4
        Me.btnNewGroup.Text = "btnNewGroup"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpload.ImageOptions.Image = My.Resources.Resources.Save
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpload.Location = New System.Drawing.Point(443, 0)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(84, 67)
        Me.btnUpload.TabIndex = 3
        Me.btnUpload.Text = "btnUpload"
        Me.btnUpload.ToolTip = "Send transactions to server"
        Me.btnUpload.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.txtBalance)
        Me.PanelControl3.Controls.Add(Me.cmbRounding)
        Me.PanelControl3.Controls.Add(Me.lblBalanceOption)
        Me.PanelControl3.Controls.Add(Me.lblRoundingOption)
        Me.PanelControl3.Controls.Add(Me.btnLoadAll)
        Me.PanelControl3.Controls.Add(Me.btnMaturity)
        Me.PanelControl3.Controls.Add(Me.CmbFI)
        Me.PanelControl3.Controls.Add(Me.lblPaymentEntity)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(432, 67)
        Me.PanelControl3.TabIndex = 66
        '
        'txtBalance
        '
        Me.txtBalance.Location = New System.Drawing.Point(100, 47)
        Me.txtBalance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Properties.DisplayFormat.FormatString = "{0:c2}"
        Me.txtBalance.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBalance.Properties.EditFormat.FormatString = "{0:c2}"
        Me.txtBalance.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBalance.Size = New System.Drawing.Size(149, 20)
        Me.txtBalance.TabIndex = 69
        '
        'cmbRounding
        '
        Me.cmbRounding.FormattingEnabled = True
        Me.cmbRounding.Location = New System.Drawing.Point(100, 25)
        Me.cmbRounding.Name = "cmbRounding"
        Me.cmbRounding.Size = New System.Drawing.Size(150, 21)
        Me.cmbRounding.TabIndex = 67
        '
        'lblBalanceOption
        '
        Me.lblBalanceOption.Location = New System.Drawing.Point(10, 50)
        Me.lblBalanceOption.Name = "lblBalanceOption"
        Me.lblBalanceOption.Size = New System.Drawing.Size(79, 13)
        Me.lblBalanceOption.TabIndex = 68
        Me.lblBalanceOption.Text = "lblBalanceOption"
        '
        'lblRoundingOption
        '
        Me.lblRoundingOption.Location = New System.Drawing.Point(10, 28)
        Me.lblRoundingOption.Name = "lblRoundingOption"
        Me.lblRoundingOption.Size = New System.Drawing.Size(87, 13)
        Me.lblRoundingOption.TabIndex = 66
        Me.lblRoundingOption.Text = "lblRoundingOption"
        '
        'btnLoadAll
        '
        Me.btnLoadAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnLoadAll.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnLoadAll.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLoadAll.Location = New System.Drawing.Point(264, 0)
        Me.btnLoadAll.Name = "btnLoadAll"
        Me.btnLoadAll.Size = New System.Drawing.Size(84, 67)
        Me.btnLoadAll.TabIndex = 65
        Me.btnLoadAll.Text = "btnLoadAll"
        '
        'btnMaturity
        '
        Me.btnMaturity.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMaturity.ImageOptions.Image = My.Resources.Resources.List
        Me.btnMaturity.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMaturity.Location = New System.Drawing.Point(348, 0)
        Me.btnMaturity.Name = "btnMaturity"
        Me.btnMaturity.Size = New System.Drawing.Size(84, 67)
        Me.btnMaturity.TabIndex = 64
        Me.btnMaturity.Text = "btnMaturity"
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(100, 3)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Financial Institution"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Financial Institution."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(EditorButtonImageOptions1, DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, SuperToolTip1)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 350
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem2.Text = "Financial Institution"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Key In and Press ""Enter"""
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbFI.SuperTip = SuperToolTip2
        Me.CmbFI.TabIndex = 61
        '
        'lblPaymentEntity
        '
        Me.lblPaymentEntity.Location = New System.Drawing.Point(10, 6)
        Me.lblPaymentEntity.Name = "lblPaymentEntity"
        Me.lblPaymentEntity.Size = New System.Drawing.Size(80, 13)
        Me.lblPaymentEntity.TabIndex = 62
        Me.lblPaymentEntity.Text = "lblPaymentEntity"
        '
        'gcGroup
        '
        Me.gcGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcGroup.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.gcGroup.Location = New System.Drawing.Point(0, 89)
        Me.gcGroup.MainView = Me.GridView1
        Me.gcGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.gcGroup.Name = "gcGroup"
        Me.gcGroup.Size = New System.Drawing.Size(1003, 122)
        Me.gcGroup.TabIndex = 15
        Me.gcGroup.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvBalance, Me.GvOmnibusGroup, Me.GvCustodian, Me.GvCashAvailable, Me.GvInjectionWithdrawal, Me.GvTopUpNetWdl, Me.GvTotalPlacement, Me.GvBankBalance, Me.GvRate, Me.GvTenor, Me.GvPlacementType, Me.GvFinancialInstitution, Me.GvFIDealer, Me.GvBankAccNo, Me.GvPlaceDate, Me.GvMaturityDate, Me.GridColumn24, Me.GridColumn26, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32})
        Me.GridView1.GridControl = Me.gcGroup
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gvBalance
        '
        Me.gvBalance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvBalance.AppearanceHeader.Options.UseFont = True
        Me.gvBalance.Caption = "gvBalance"
        Me.gvBalance.FieldName = "Balance"
        Me.gvBalance.Name = "gvBalance"
        Me.gvBalance.OptionsColumn.FixedWidth = True
        Me.gvBalance.Visible = True
        Me.gvBalance.VisibleIndex = 0
        '
        'GvOmnibusGroup
        '
        Me.GvOmnibusGroup.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvOmnibusGroup.AppearanceCell.Options.UseBackColor = True
        Me.GvOmnibusGroup.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvOmnibusGroup.AppearanceHeader.Options.UseFont = True
        Me.GvOmnibusGroup.Caption = "GvOmnibusGroup"
        Me.GvOmnibusGroup.FieldName = "Group"
        Me.GvOmnibusGroup.MinWidth = 75
        Me.GvOmnibusGroup.Name = "GvOmnibusGroup"
        Me.GvOmnibusGroup.Visible = True
        Me.GvOmnibusGroup.VisibleIndex = 1
        '
        'GvCustodian
        '
        Me.GvCustodian.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCustodian.AppearanceHeader.Options.UseFont = True
        Me.GvCustodian.Caption = "GvCustodian"
        Me.GvCustodian.FieldName = "PaymentEntity"
        Me.GvCustodian.MinWidth = 75
        Me.GvCustodian.Name = "GvCustodian"
        Me.GvCustodian.Visible = True
        Me.GvCustodian.VisibleIndex = 2
        '
        'GvCashAvailable
        '
        Me.GvCashAvailable.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCashAvailable.AppearanceHeader.Options.UseFont = True
        Me.GvCashAvailable.Caption = "GvCashAvailable"
        Me.GvCashAvailable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashAvailable.FieldName = "TotalCashAvailable"
        Me.GvCashAvailable.MinWidth = 75
        Me.GvCashAvailable.Name = "GvCashAvailable"
        Me.GvCashAvailable.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable.Visible = True
        Me.GvCashAvailable.VisibleIndex = 3
        '
        'GvInjectionWithdrawal
        '
        Me.GvInjectionWithdrawal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInjectionWithdrawal.AppearanceHeader.Options.UseFont = True
        Me.GvInjectionWithdrawal.Caption = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInjectionWithdrawal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInjectionWithdrawal.FieldName = "Injection"
        Me.GvInjectionWithdrawal.MinWidth = 75
        Me.GvInjectionWithdrawal.Name = "GvInjectionWithdrawal"
        Me.GvInjectionWithdrawal.OptionsColumn.AllowEdit = False
        Me.GvInjectionWithdrawal.Visible = True
        Me.GvInjectionWithdrawal.VisibleIndex = 4
        '
        'GvTopUpNetWdl
        '
        Me.GvTopUpNetWdl.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTopUpNetWdl.AppearanceHeader.Options.UseFont = True
        Me.GvTopUpNetWdl.Caption = "GvTopUpNetWdl"
        Me.GvTopUpNetWdl.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTopUpNetWdl.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTopUpNetWdl.FieldName = "TopUp"
        Me.GvTopUpNetWdl.Name = "GvTopUpNetWdl"
        Me.GvTopUpNetWdl.OptionsColumn.AllowEdit = False
        Me.GvTopUpNetWdl.Visible = True
        Me.GvTopUpNetWdl.VisibleIndex = 5
        '
        'GvTotalPlacement
        '
        Me.GvTotalPlacement.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTotalPlacement.AppearanceHeader.Options.UseFont = True
        Me.GvTotalPlacement.Caption = "GvTotalPlacement"
        Me.GvTotalPlacement.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotalPlacement.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotalPlacement.FieldName = "Total"
        Me.GvTotalPlacement.MinWidth = 75
        Me.GvTotalPlacement.Name = "GvTotalPlacement"
        Me.GvTotalPlacement.OptionsColumn.AllowEdit = False
        Me.GvTotalPlacement.Visible = True
        Me.GvTotalPlacement.VisibleIndex = 6
        '
        'GvBankBalance
        '
        Me.GvBankBalance.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankBalance.AppearanceHeader.Options.UseFont = True
        Me.GvBankBalance.Caption = "GvBankBalance"
        Me.GvBankBalance.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvBankBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvBankBalance.FieldName = "CashLeft"
        Me.GvBankBalance.MinWidth = 75
        Me.GvBankBalance.Name = "GvBankBalance"
        Me.GvBankBalance.OptionsColumn.AllowEdit = False
        Me.GvBankBalance.Visible = True
        Me.GvBankBalance.VisibleIndex = 7
        '
        'GvRate
        '
        Me.GvRate.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvRate.AppearanceCell.Options.UseBackColor = True
        Me.GvRate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvRate.AppearanceHeader.Options.UseFont = True
        Me.GvRate.Caption = "GvRate"
        Me.GvRate.FieldName = "Rate"
        Me.GvRate.MinWidth = 75
        Me.GvRate.Name = "GvRate"
        Me.GvRate.Visible = True
        Me.GvRate.VisibleIndex = 8
        '
        'GvTenor
        '
        Me.GvTenor.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvTenor.AppearanceCell.Options.UseBackColor = True
        Me.GvTenor.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvTenor.AppearanceHeader.Options.UseFont = True
        Me.GvTenor.Caption = "GvTenor"
        Me.GvTenor.FieldName = "Tenure"
        Me.GvTenor.MinWidth = 75
        Me.GvTenor.Name = "GvTenor"
        Me.GvTenor.Visible = True
        Me.GvTenor.VisibleIndex = 9
        '
        'GvPlacementType
        '
        Me.GvPlacementType.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvPlacementType.AppearanceCell.Options.UseBackColor = True
        Me.GvPlacementType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlacementType.AppearanceHeader.Options.UseFont = True
        Me.GvPlacementType.Caption = "GvPlacementType"
        Me.GvPlacementType.FieldName = "CashType"
        Me.GvPlacementType.MinWidth = 75
        Me.GvPlacementType.Name = "GvPlacementType"
        Me.GvPlacementType.Visible = True
        Me.GvPlacementType.VisibleIndex = 10
        '
        'GvFinancialInstitution
        '
        Me.GvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.GvFinancialInstitution.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFinancialInstitution.AppearanceHeader.Options.UseFont = True
        Me.GvFinancialInstitution.Caption = "GvFinancialInstitution"
        Me.GvFinancialInstitution.FieldName = "CPCode"
        Me.GvFinancialInstitution.MinWidth = 75
        Me.GvFinancialInstitution.Name = "GvFinancialInstitution"
        Me.GvFinancialInstitution.Visible = True
        Me.GvFinancialInstitution.VisibleIndex = 11
        '
        'GvFIDealer
        '
        Me.GvFIDealer.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvFIDealer.AppearanceCell.Options.UseBackColor = True
        Me.GvFIDealer.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFIDealer.AppearanceHeader.Options.UseFont = True
        Me.GvFIDealer.Caption = "GvFIDealer"
        Me.GvFIDealer.FieldName = "FIDealer"
        Me.GvFIDealer.MinWidth = 75
        Me.GvFIDealer.Name = "GvFIDealer"
        Me.GvFIDealer.Visible = True
        Me.GvFIDealer.VisibleIndex = 12
        '
        'GvBankAccNo
        '
        Me.GvBankAccNo.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvBankAccNo.AppearanceCell.Options.UseBackColor = True
        Me.GvBankAccNo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankAccNo.AppearanceHeader.Options.UseFont = True
        Me.GvBankAccNo.Caption = "GvBankAccNo"
        Me.GvBankAccNo.FieldName = "qBankAccNo"
        Me.GvBankAccNo.Name = "GvBankAccNo"
        Me.GvBankAccNo.Visible = True
        Me.GvBankAccNo.VisibleIndex = 13
        '
        'GvPlaceDate
        '
        Me.GvPlaceDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvPlaceDate.AppearanceHeader.Options.UseFont = True
        Me.GvPlaceDate.Caption = "GvPlaceDate"
        Me.GvPlaceDate.FieldName = "DatePlaced"
        Me.GvPlaceDate.Name = "GvPlaceDate"
        Me.GvPlaceDate.OptionsColumn.AllowEdit = False
        Me.GvPlaceDate.Visible = True
        Me.GvPlaceDate.VisibleIndex = 14
        '
        'GvMaturityDate
        '
        Me.GvMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.GvMaturityDate.Caption = "GvMaturityDate"
        Me.GvMaturityDate.FieldName = "Maturity"
        Me.GvMaturityDate.MinWidth = 75
        Me.GvMaturityDate.Name = "GvMaturityDate"
        Me.GvMaturityDate.OptionsColumn.AllowEdit = False
        Me.GvMaturityDate.Visible = True
        Me.GvMaturityDate.VisibleIndex = 15
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "GridColumn24"
        Me.GridColumn24.FieldName = "New"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "Breach"
        Me.GridColumn26.Name = "GridColumn26"
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "GridColumn30"
        Me.GridColumn30.FieldName = "qIssuerCode"
        Me.GridColumn30.Name = "GridColumn30"
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "GridColumn31"
        Me.GridColumn31.FieldName = "qIssuerGrpCode"
        Me.GridColumn31.Name = "GridColumn31"
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "GridColumn32"
        Me.GridColumn32.FieldName = "qStockCode"
        Me.GridColumn32.Name = "GridColumn32"
        '
        'gcDetail
        '
        Me.gcDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDetail.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.gcDetail.Location = New System.Drawing.Point(0, 211)
        Me.gcDetail.MainView = Me.GridView2
        Me.gcDetail.Margin = New System.Windows.Forms.Padding(2)
        Me.gcDetail.Name = "gcDetail"
        Me.gcDetail.Size = New System.Drawing.Size(1003, 317)
        Me.gcDetail.TabIndex = 16
        Me.gcDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvOmnibusGroup2, Me.GvFundCode2, Me.GvCustodian2, Me.GvCashAvailable2, Me.GvInjectionWithdrawal2, Me.GvPlacement2, Me.GvBankBalance2, Me.GvRemark, Me.GridColumn22, Me.GridColumn23, Me.GridColumn25, Me.GridColumn27, Me.GridColumn28, Me.GridColumn1})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GridColumn25
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition2.Appearance.Options.HighPriority = True
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.GvPlacement2
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = "0"
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition3.Appearance.Options.HighPriority = True
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.GridColumn1
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = True
        Me.GridView2.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.GridView2.GridControl = Me.gcDetail
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GvOmnibusGroup2
        '
        Me.GvOmnibusGroup2.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvOmnibusGroup2.AppearanceCell.Options.UseBackColor = True
        Me.GvOmnibusGroup2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvOmnibusGroup2.AppearanceHeader.Options.UseFont = True
        Me.GvOmnibusGroup2.Caption = "GvOmnibusGroup2"
        Me.GvOmnibusGroup2.FieldName = "Group"
        Me.GvOmnibusGroup2.MinWidth = 75
        Me.GvOmnibusGroup2.Name = "GvOmnibusGroup2"
        Me.GvOmnibusGroup2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvOmnibusGroup2.Visible = True
        Me.GvOmnibusGroup2.VisibleIndex = 0
        '
        'GvFundCode2
        '
        Me.GvFundCode2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvFundCode2.AppearanceHeader.Options.UseFont = True
        Me.GvFundCode2.Caption = "GvFundCode2"
        Me.GvFundCode2.FieldName = "qFundCode"
        Me.GvFundCode2.MinWidth = 75
        Me.GvFundCode2.Name = "GvFundCode2"
        Me.GvFundCode2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvFundCode2.Visible = True
        Me.GvFundCode2.VisibleIndex = 1
        '
        'GvCustodian2
        '
        Me.GvCustodian2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCustodian2.AppearanceHeader.Options.UseFont = True
        Me.GvCustodian2.Caption = "GvCustodian2"
        Me.GvCustodian2.FieldName = "PaymentEntity"
        Me.GvCustodian2.MinWidth = 75
        Me.GvCustodian2.Name = "GvCustodian2"
        Me.GvCustodian2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvCustodian2.Visible = True
        Me.GvCustodian2.VisibleIndex = 2
        '
        'GvCashAvailable2
        '
        Me.GvCashAvailable2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvCashAvailable2.AppearanceHeader.Options.UseFont = True
        Me.GvCashAvailable2.Caption = "GvCashAvailable2"
        Me.GvCashAvailable2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvCashAvailable2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvCashAvailable2.FieldName = "TotalCashAvailable"
        Me.GvCashAvailable2.MinWidth = 75
        Me.GvCashAvailable2.Name = "GvCashAvailable2"
        Me.GvCashAvailable2.OptionsColumn.AllowEdit = False
        Me.GvCashAvailable2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvCashAvailable2.Visible = True
        Me.GvCashAvailable2.VisibleIndex = 3
        '
        'GvInjectionWithdrawal2
        '
        Me.GvInjectionWithdrawal2.AppearanceCell.BackColor = System.Drawing.Color.LightYellow
        Me.GvInjectionWithdrawal2.AppearanceCell.Options.UseBackColor = True
        Me.GvInjectionWithdrawal2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvInjectionWithdrawal2.AppearanceHeader.Options.UseFont = True
        Me.GvInjectionWithdrawal2.Caption = "GvInjectionWithdrawal2"
        Me.GvInjectionWithdrawal2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvInjectionWithdrawal2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvInjectionWithdrawal2.FieldName = "Injection"
        Me.GvInjectionWithdrawal2.MinWidth = 75
        Me.GvInjectionWithdrawal2.Name = "GvInjectionWithdrawal2"
        Me.GvInjectionWithdrawal2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvInjectionWithdrawal2.Visible = True
        Me.GvInjectionWithdrawal2.VisibleIndex = 4
        '
        'GvBankBalance2
        '
        Me.GvBankBalance2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GvBankBalance2.AppearanceHeader.Options.UseFont = True
        Me.GvBankBalance2.Caption = "GvBankBalance2"
        Me.GvBankBalance2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvBankBalance2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvBankBalance2.FieldName = "CashLeft"
        Me.GvBankBalance2.MinWidth = 75
        Me.GvBankBalance2.Name = "GvBankBalance2"
        Me.GvBankBalance2.OptionsColumn.AllowEdit = False
        Me.GvBankBalance2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvBankBalance2.Visible = True
        Me.GvBankBalance2.VisibleIndex = 6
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
        Me.GvRemark.VisibleIndex = 7
        Me.GvRemark.Width = 100
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "GridColumn22"
        Me.GridColumn22.FieldName = "Placed"
        Me.GridColumn22.Name = "GridColumn22"
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "GridColumn23"
        Me.GridColumn23.FieldName = "New"
        Me.GridColumn23.Name = "GridColumn23"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "Approved"
        Me.GridColumn27.Name = "GridColumn27"
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "Notes"
        Me.GridColumn28.Name = "GridColumn28"
        '
        'UCRCOmnibusPlacement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcDetail)
        Me.Controls.Add(Me.gcGroup)
        Me.Controls.Add(Me.GroupControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "UCRCOmnibusPlacement"
        Me.Size = New System.Drawing.Size(1003, 528)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
