<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLNKListing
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpSearchCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.chkCheckAll = New DevExpress.XtraEditors.CheckEdit()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.gcRevDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblRevMatAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRevMatAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblRevAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRevAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.gcTrnList = New DevExpress.XtraGrid.GridControl()
        Me.gvTrnList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnderlyingAsset = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccInvAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAltUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettlementDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYTClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccfPriceMultiple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYTBank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpiryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStrikePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHandlingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHandlingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearchCriteria.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.chkCheckAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcRevDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRevDetails.SuspendLayout()
        CType(Me.dtpRevMatAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevMatAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSearchCriteria
        '
        Me.grpSearchCriteria.Controls.Add(Me.PanelControl2)
        Me.grpSearchCriteria.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSearchCriteria.Location = New System.Drawing.Point(0, 0)
        Me.grpSearchCriteria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSearchCriteria.Name = "grpSearchCriteria"
        Me.grpSearchCriteria.Size = New System.Drawing.Size(1205, 126)
        Me.grpSearchCriteria.TabIndex = 2
        Me.grpSearchCriteria.Text = "grpSearchCriteria"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.chkCheckAll)
        Me.PanelControl2.Controls.Add(Me.lblInstruction)
        Me.PanelControl2.Controls.Add(Me.btnSearch)
        Me.PanelControl2.Controls.Add(Me.dtpTradeDate)
        Me.PanelControl2.Controls.Add(Me.lblTradeDate)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblFundCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1201, 96)
        Me.PanelControl2.TabIndex = 94
        '
        'chkCheckAll
        '
        Me.chkCheckAll.Location = New System.Drawing.Point(21, 69)
        Me.chkCheckAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCheckAll.Name = "chkCheckAll"
        Me.chkCheckAll.Properties.Caption = "chkCheckAll"
        Me.chkCheckAll.Size = New System.Drawing.Size(236, 21)
        Me.chkCheckAll.TabIndex = 1333240
        '
        'lblInstruction
        '
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblInstruction.Appearance.Options.UseFont = True
        Me.lblInstruction.Location = New System.Drawing.Point(23, 71)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(80, 17)
        Me.lblInstruction.TabIndex = 96
        Me.lblInstruction.Text = "lblInstruction"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSearch.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(377, 4)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(110, 74)
        Me.btnSearch.TabIndex = 24
        Me.btnSearch.Text = "btnSearch"
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(140, 10)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpTradeDate.TabIndex = 22
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(23, 14)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(73, 16)
        Me.lblTradeDate.TabIndex = 60
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(140, 39)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & vbCrLf
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 23
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(23, 43)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 2
        Me.lblFundCode.Text = "lblFundCode"
        '
        'gcRevDetails
        '
        Me.gcRevDetails.Controls.Add(Me.lblRevMatAccDate)
        Me.gcRevDetails.Controls.Add(Me.dtpRevMatAccDate)
        Me.gcRevDetails.Controls.Add(Me.lblRevAccDate)
        Me.gcRevDetails.Controls.Add(Me.dtpRevAccDate)
        Me.gcRevDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRevDetails.Location = New System.Drawing.Point(2, 2)
        Me.gcRevDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcRevDetails.Name = "gcRevDetails"
        Me.gcRevDetails.Size = New System.Drawing.Size(979, 91)
        Me.gcRevDetails.TabIndex = 167
        Me.gcRevDetails.Text = "gcRevDetails"
        '
        'lblRevMatAccDate
        '
        Me.lblRevMatAccDate.Location = New System.Drawing.Point(464, 36)
        Me.lblRevMatAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRevMatAccDate.Name = "lblRevMatAccDate"
        Me.lblRevMatAccDate.Size = New System.Drawing.Size(101, 16)
        Me.lblRevMatAccDate.TabIndex = 85
        Me.lblRevMatAccDate.Text = "lblRevMatAccDate"
        '
        'dtpRevMatAccDate
        '
        Me.dtpRevMatAccDate.EditValue = Nothing
        Me.dtpRevMatAccDate.Location = New System.Drawing.Point(638, 32)
        Me.dtpRevMatAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpRevMatAccDate.Name = "dtpRevMatAccDate"
        Me.dtpRevMatAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevMatAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevMatAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRevMatAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevMatAccDate.Size = New System.Drawing.Size(174, 22)
        Me.dtpRevMatAccDate.TabIndex = 24
        '
        'lblRevAccDate
        '
        Me.lblRevAccDate.Location = New System.Drawing.Point(22, 36)
        Me.lblRevAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRevAccDate.Name = "lblRevAccDate"
        Me.lblRevAccDate.Size = New System.Drawing.Size(80, 16)
        Me.lblRevAccDate.TabIndex = 81
        Me.lblRevAccDate.Text = "lblRevAccDate"
        '
        'dtpRevAccDate
        '
        Me.dtpRevAccDate.EditValue = Nothing
        Me.dtpRevAccDate.Location = New System.Drawing.Point(196, 32)
        Me.dtpRevAccDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpRevAccDate.Name = "dtpRevAccDate"
        Me.dtpRevAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRevAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRevAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRevAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevAccDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpRevAccDate.TabIndex = 23
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReverse.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Refresh
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(981, 2)
        Me.btnReverse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(111, 91)
        Me.btnReverse.TabIndex = 86
        Me.btnReverse.Text = "btnReverse"
        '
        'gcTrnList
        '
        Me.gcTrnList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTrnList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTrnList.Location = New System.Drawing.Point(0, 126)
        Me.gcTrnList.MainView = Me.gvTrnList
        Me.gcTrnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcTrnList.Name = "gcTrnList"
        Me.gcTrnList.Size = New System.Drawing.Size(1205, 407)
        Me.gcTrnList.TabIndex = 0
        Me.gcTrnList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTrnList})
        '
        'gvTrnList
        '
        Me.gvTrnList.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvTrnList.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvTrnList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccEventID, Me.gccTrnCode, Me.gccFundCode, Me.gccStockCode, Me.gccUnderlyingAsset, Me.gccPrincipalAmt, Me.gccInvAmount, Me.gccAltUFV, Me.gccCP, Me.gccTradeDate, Me.gccAccDate, Me.gccSettlementDate, Me.gccMaturityDate, Me.gccYTClient, Me.gccBankAccNo, Me.gccExchgRateSF, Me.gccfPriceMultiple, Me.gccRemarks, Me.gccYTBank, Me.gccExpiryDate, Me.gccTranPrice, Me.gccStrikePrice, Me.gccWSProfit, Me.gccHandlingRate, Me.gccHandlingFee})
        Me.gvTrnList.DetailHeight = 431
        Me.gvTrnList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvTrnList.GridControl = Me.gcTrnList
        Me.gvTrnList.Name = "gvTrnList"
        Me.gvTrnList.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvTrnList.OptionsView.ColumnAutoWidth = False
        Me.gvTrnList.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTrnList.OptionsView.ShowGroupPanel = False
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 23
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 87
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "gccEventID"
        Me.gccEventID.FieldName = "qEventTrxID"
        Me.gccEventID.MinWidth = 23
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.OptionsColumn.AllowEdit = False
        Me.gccEventID.Visible = True
        Me.gccEventID.VisibleIndex = 1
        Me.gccEventID.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 3
        Me.gccFundCode.Width = 87
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 23
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 4
        Me.gccStockCode.Width = 87
        '
        'gccUnderlyingAsset
        '
        Me.gccUnderlyingAsset.Caption = "gccUnderlyingAsset"
        Me.gccUnderlyingAsset.FieldName = "UnderlyingAsset"
        Me.gccUnderlyingAsset.MinWidth = 23
        Me.gccUnderlyingAsset.Name = "gccUnderlyingAsset"
        Me.gccUnderlyingAsset.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingAsset.Visible = True
        Me.gccUnderlyingAsset.VisibleIndex = 5
        Me.gccUnderlyingAsset.Width = 87
        '
        'gccPrincipalAmt
        '
        Me.gccPrincipalAmt.Caption = "gccPrincipalAmt"
        Me.gccPrincipalAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPrincipalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrincipalAmt.FieldName = "SecondPrincipal"
        Me.gccPrincipalAmt.MinWidth = 23
        Me.gccPrincipalAmt.Name = "gccPrincipalAmt"
        Me.gccPrincipalAmt.OptionsColumn.AllowEdit = False
        Me.gccPrincipalAmt.Visible = True
        Me.gccPrincipalAmt.VisibleIndex = 11
        Me.gccPrincipalAmt.Width = 87
        '
        'gccInvAmount
        '
        Me.gccInvAmount.Caption = "gccInvAmount"
        Me.gccInvAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccInvAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccInvAmount.FieldName = "CostSC"
        Me.gccInvAmount.MinWidth = 23
        Me.gccInvAmount.Name = "gccInvAmount"
        Me.gccInvAmount.OptionsColumn.AllowEdit = False
        Me.gccInvAmount.Visible = True
        Me.gccInvAmount.VisibleIndex = 12
        Me.gccInvAmount.Width = 87
        '
        'gccAltUFV
        '
        Me.gccAltUFV.Caption = "gccAltUFV"
        Me.gccAltUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAltUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAltUFV.FieldName = "UnitFaceValue"
        Me.gccAltUFV.MinWidth = 23
        Me.gccAltUFV.Name = "gccAltUFV"
        Me.gccAltUFV.OptionsColumn.AllowEdit = False
        Me.gccAltUFV.Visible = True
        Me.gccAltUFV.VisibleIndex = 13
        Me.gccAltUFV.Width = 87
        '
        'gccCP
        '
        Me.gccCP.Caption = "gccCP"
        Me.gccCP.FieldName = "qCPCode"
        Me.gccCP.MinWidth = 23
        Me.gccCP.Name = "gccCP"
        Me.gccCP.OptionsColumn.AllowEdit = False
        Me.gccCP.Visible = True
        Me.gccCP.VisibleIndex = 6
        Me.gccCP.Width = 87
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 23
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 7
        Me.gccTradeDate.Width = 87
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 23
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 8
        Me.gccAccDate.Width = 87
        '
        'gccSettlementDate
        '
        Me.gccSettlementDate.Caption = "gccSettlementDate"
        Me.gccSettlementDate.FieldName = "PayDate"
        Me.gccSettlementDate.MinWidth = 23
        Me.gccSettlementDate.Name = "gccSettlementDate"
        Me.gccSettlementDate.OptionsColumn.AllowEdit = False
        Me.gccSettlementDate.Visible = True
        Me.gccSettlementDate.VisibleIndex = 9
        Me.gccSettlementDate.Width = 87
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 23
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 10
        Me.gccMaturityDate.Width = 87
        '
        'gccYTClient
        '
        Me.gccYTClient.Caption = "gccYTClient"
        Me.gccYTClient.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccYTClient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYTClient.FieldName = "TranYTM"
        Me.gccYTClient.MinWidth = 23
        Me.gccYTClient.Name = "gccYTClient"
        Me.gccYTClient.OptionsColumn.AllowEdit = False
        Me.gccYTClient.Visible = True
        Me.gccYTClient.VisibleIndex = 15
        Me.gccYTClient.Width = 87
        '
        'gccBankAccNo
        '
        Me.gccBankAccNo.Caption = "gccBankAccNo"
        Me.gccBankAccNo.FieldName = "qBankAccNo"
        Me.gccBankAccNo.MinWidth = 23
        Me.gccBankAccNo.Name = "gccBankAccNo"
        Me.gccBankAccNo.OptionsColumn.AllowEdit = False
        Me.gccBankAccNo.Width = 87
        '
        'gccExchgRateSF
        '
        Me.gccExchgRateSF.Caption = "gccExchgRateSF"
        Me.gccExchgRateSF.FieldName = "ExchgRateSF"
        Me.gccExchgRateSF.MinWidth = 23
        Me.gccExchgRateSF.Name = "gccExchgRateSF"
        Me.gccExchgRateSF.OptionsColumn.AllowEdit = False
        Me.gccExchgRateSF.Visible = True
        Me.gccExchgRateSF.VisibleIndex = 18
        Me.gccExchgRateSF.Width = 87
        '
        'gccfPriceMultiple
        '
        Me.gccfPriceMultiple.Caption = "gccfPriceMultiple"
        Me.gccfPriceMultiple.FieldName = "fPriceMultiple"
        Me.gccfPriceMultiple.MinWidth = 23
        Me.gccfPriceMultiple.Name = "gccfPriceMultiple"
        Me.gccfPriceMultiple.OptionsColumn.AllowEdit = False
        Me.gccfPriceMultiple.Visible = True
        Me.gccfPriceMultiple.VisibleIndex = 20
        Me.gccfPriceMultiple.Width = 87
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 25
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 23
        Me.gccRemarks.Width = 87
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "gccTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 23
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 2
        Me.gccTrnCode.Width = 87
        '
        'gccYTBank
        '
        Me.gccYTBank.Caption = "gccYTBank"
        Me.gccYTBank.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccYTBank.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYTBank.FieldName = "WSYTM"
        Me.gccYTBank.MinWidth = 23
        Me.gccYTBank.Name = "gccYTBank"
        Me.gccYTBank.OptionsColumn.AllowEdit = False
        Me.gccYTBank.Visible = True
        Me.gccYTBank.VisibleIndex = 14
        Me.gccYTBank.Width = 87
        '
        'gccExpiryDate
        '
        Me.gccExpiryDate.Caption = "gccExpiryDate"
        Me.gccExpiryDate.FieldName = "NCD"
        Me.gccExpiryDate.MinWidth = 23
        Me.gccExpiryDate.Name = "gccExpiryDate"
        Me.gccExpiryDate.OptionsColumn.AllowEdit = False
        Me.gccExpiryDate.Width = 87
        '
        'gccTranPrice
        '
        Me.gccTranPrice.Caption = "gccTranPrice"
        Me.gccTranPrice.FieldName = "TranPrice"
        Me.gccTranPrice.MinWidth = 23
        Me.gccTranPrice.Name = "gccTranPrice"
        Me.gccTranPrice.OptionsColumn.AllowEdit = False
        Me.gccTranPrice.Visible = True
        Me.gccTranPrice.VisibleIndex = 16
        Me.gccTranPrice.Width = 87
        '
        'gccStrikePrice
        '
        Me.gccStrikePrice.Caption = "gccStrikePrice"
        Me.gccStrikePrice.FieldName = "fTranRefPrice"
        Me.gccStrikePrice.MinWidth = 23
        Me.gccStrikePrice.Name = "gccStrikePrice"
        Me.gccStrikePrice.OptionsColumn.AllowEdit = False
        Me.gccStrikePrice.Visible = True
        Me.gccStrikePrice.VisibleIndex = 17
        Me.gccStrikePrice.Width = 87
        '
        'gccWSProfit
        '
        Me.gccWSProfit.Caption = "gccWSProfit"
        Me.gccWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSProfit.FieldName = "WSProfit"
        Me.gccWSProfit.MinWidth = 23
        Me.gccWSProfit.Name = "gccWSProfit"
        Me.gccWSProfit.OptionsColumn.AllowEdit = False
        Me.gccWSProfit.Visible = True
        Me.gccWSProfit.VisibleIndex = 19
        Me.gccWSProfit.Width = 87
        '
        'gccHandlingRate
        '
        Me.gccHandlingRate.Caption = "gccHandlingRate"
        Me.gccHandlingRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccHandlingRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHandlingRate.FieldName = "UPFrCharRate"
        Me.gccHandlingRate.MinWidth = 25
        Me.gccHandlingRate.Name = "gccHandlingRate"
        Me.gccHandlingRate.OptionsColumn.AllowEdit = False
        Me.gccHandlingRate.Visible = True
        Me.gccHandlingRate.VisibleIndex = 21
        Me.gccHandlingRate.Width = 87
        '
        'gccHandlingFee
        '
        Me.gccHandlingFee.Caption = "gccHandlingFee"
        Me.gccHandlingFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHandlingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHandlingFee.FieldName = "UPFrCharAmt"
        Me.gccHandlingFee.MinWidth = 25
        Me.gccHandlingFee.Name = "gccHandlingFee"
        Me.gccHandlingFee.OptionsColumn.AllowEdit = False
        Me.gccHandlingFee.Visible = True
        Me.gccHandlingFee.VisibleIndex = 22
        Me.gccHandlingFee.Width = 87
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcRevDetails)
        Me.PanelControl1.Controls.Add(Me.btnReverse)
        Me.PanelControl1.Controls.Add(Me.btnSelect)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 533)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1205, 95)
        Me.PanelControl1.TabIndex = 1333241
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.OK
        Me.btnSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSelect.Location = New System.Drawing.Point(1092, 2)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(111, 91)
        Me.btnSelect.TabIndex = 168
        Me.btnSelect.Text = "btnSelect"
        '
        'FormLNKListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1205, 628)
        Me.Controls.Add(Me.gcTrnList)
        Me.Controls.Add(Me.grpSearchCriteria)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormLNKListing"
        Me.Text = "FormDCIListing"
        CType(Me.grpSearchCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearchCriteria.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.chkCheckAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcRevDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRevDetails.ResumeLayout(False)
        Me.gcRevDetails.PerformLayout()
        CType(Me.dtpRevMatAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevMatAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSearchCriteria As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcTrnList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTrnList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccInvAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYTClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBankAccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYTBank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettlementDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAltUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRevDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblRevMatAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRevMatAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblRevAccDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpRevAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnReverse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCheckAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gccUnderlyingAsset As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccfPriceMultiple As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccStrikePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHandlingRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHandlingFee As DevExpress.XtraGrid.Columns.GridColumn
End Class
