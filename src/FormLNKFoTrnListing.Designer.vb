<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLNKFoTrnListing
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
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpDCIList = New DevExpress.XtraEditors.GroupControl()
        Me.chkCmbStatus = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblInformation = New DevExpress.XtraEditors.LabelControl()
        Me.gcDCIFoTrnList = New DevExpress.XtraGrid.GridControl()
        Me.gvDCIFoTrnList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEmailStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnderlyingAsset = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAltCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderPrincipalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccInvAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUnderlyingUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLNPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderWSYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccWSYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSpotPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStrikePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSpread = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProfitCur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrMktYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDerType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHandlingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHandlingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccConvUnderlying = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.gccMaturityProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpDCIList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDCIList.SuspendLayout()
        CType(Me.chkCmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDCIFoTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDCIFoTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.gccWSProfit.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccWSProfit.Visible = True
        Me.gccWSProfit.VisibleIndex = 30
        Me.gccWSProfit.Width = 87
        '
        'grpDCIList
        '
        Me.grpDCIList.Controls.Add(Me.chkCmbStatus)
        Me.grpDCIList.Controls.Add(Me.dtpTradeDate)
        Me.grpDCIList.Controls.Add(Me.lblStatus)
        Me.grpDCIList.Controls.Add(Me.btnList)
        Me.grpDCIList.Controls.Add(Me.lblTradeDate)
        Me.grpDCIList.Controls.Add(Me.cmbFundCode)
        Me.grpDCIList.Controls.Add(Me.lblFundCode)
        Me.grpDCIList.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpDCIList.Location = New System.Drawing.Point(0, 0)
        Me.grpDCIList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpDCIList.Name = "grpDCIList"
        Me.grpDCIList.Size = New System.Drawing.Size(1190, 126)
        Me.grpDCIList.TabIndex = 51
        Me.grpDCIList.Text = "grpDCIList"
        '
        'chkCmbStatus
        '
        Me.chkCmbStatus.EditValue = ""
        Me.chkCmbStatus.Location = New System.Drawing.Point(139, 94)
        Me.chkCmbStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCmbStatus.Name = "chkCmbStatus"
        Me.chkCmbStatus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.chkCmbStatus.Properties.Appearance.Options.UseBackColor = True
        Me.chkCmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.chkCmbStatus.Size = New System.Drawing.Size(175, 22)
        Me.chkCmbStatus.TabIndex = 181
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(139, 36)
        Me.dtpTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpTradeDate.TabIndex = 180
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(24, 102)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(49, 16)
        Me.lblStatus.TabIndex = 66
        Me.lblStatus.Text = "lblStatus"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnList.Location = New System.Drawing.Point(1078, 38)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(98, 73)
        Me.btnList.TabIndex = 64
        Me.btnList.Text = "btnList"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(24, 38)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(73, 16)
        Me.lblTradeDate.TabIndex = 70
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(139, 65)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem7.Text = "Fund Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[New], "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, SerializableAppearanceObject4, SerializableAppearanceObject1, SerializableAppearanceObject2, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 63
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(24, 69)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 61
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblInformation
        '
        Me.lblInformation.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInformation.Appearance.Options.UseForeColor = True
        Me.lblInformation.Location = New System.Drawing.Point(24, 7)
        Me.lblInformation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(79, 16)
        Me.lblInformation.TabIndex = 0
        Me.lblInformation.Text = "lblInformation"
        '
        'gcDCIFoTrnList
        '
        Me.gcDCIFoTrnList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcDCIFoTrnList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDCIFoTrnList.Location = New System.Drawing.Point(0, 126)
        Me.gcDCIFoTrnList.MainView = Me.gvDCIFoTrnList
        Me.gcDCIFoTrnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDCIFoTrnList.Name = "gcDCIFoTrnList"
        Me.gcDCIFoTrnList.Size = New System.Drawing.Size(1190, 486)
        Me.gcDCIFoTrnList.TabIndex = 66
        Me.gcDCIFoTrnList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDCIFoTrnList})
        '
        'gvDCIFoTrnList
        '
        Me.gvDCIFoTrnList.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvDCIFoTrnList.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvDCIFoTrnList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccOrderID, Me.gccTrnID, Me.gccStatus, Me.gccUploaded, Me.gccEmailStatus, Me.gccTrnCode, Me.gccFundCode, Me.gccUnderlyingAsset, Me.gccBaseCurrency, Me.gccAltCurrency, Me.gccSettCurrency, Me.gccCP, Me.gccOrderPrincipalAmt, Me.gccPrincipalAmt, Me.gccInvAmt, Me.gccUnderlyingUnit, Me.gccTradeDate, Me.gccStartDate, Me.gccExpDate, Me.gccMaturityDate, Me.gccLNPrice, Me.gccOrderYield, Me.gccOrderWSYield, Me.gccYield, Me.gccWSYield, Me.gccSpotPrice, Me.gccStrikePrice, Me.gccSpread, Me.gccExchgRate, Me.gccProfitCur, Me.gccWSProfit, Me.gccCurrMktYield, Me.gccDerType, Me.gccMaturityProfit, Me.gccHandlingRate, Me.gccHandlingFee, Me.gccMaturityMasterID, Me.gccRemarks, Me.gccConvUnderlying})
        Me.gvDCIFoTrnList.DetailHeight = 431
        Me.gvDCIFoTrnList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccWSProfit
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        Me.gvDCIFoTrnList.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.gvDCIFoTrnList.GridControl = Me.gcDCIFoTrnList
        Me.gvDCIFoTrnList.GroupCount = 2
        Me.gvDCIFoTrnList.Name = "gvDCIFoTrnList"
        Me.gvDCIFoTrnList.OptionsBehavior.Editable = False
        Me.gvDCIFoTrnList.OptionsBehavior.ReadOnly = True
        Me.gvDCIFoTrnList.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvDCIFoTrnList.OptionsView.AllowCellMerge = True
        Me.gvDCIFoTrnList.OptionsView.ColumnAutoWidth = False
        Me.gvDCIFoTrnList.OptionsView.EnableAppearanceEvenRow = True
        Me.gvDCIFoTrnList.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccDerType, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccStatus, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccOrderID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccOrderID
        '
        Me.gccOrderID.Caption = "gccOrderID"
        Me.gccOrderID.FieldName = "qLnkOrderID"
        Me.gccOrderID.MinWidth = 23
        Me.gccOrderID.Name = "gccOrderID"
        Me.gccOrderID.OptionsColumn.AllowEdit = False
        Me.gccOrderID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccOrderID.Visible = True
        Me.gccOrderID.VisibleIndex = 0
        Me.gccOrderID.Width = 87
        '
        'gccTrnID
        '
        Me.gccTrnID.Caption = "gccTrnID"
        Me.gccTrnID.FieldName = "qLnkTrnID"
        Me.gccTrnID.MinWidth = 23
        Me.gccTrnID.Name = "gccTrnID"
        Me.gccTrnID.OptionsColumn.AllowEdit = False
        Me.gccTrnID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccTrnID.Visible = True
        Me.gccTrnID.VisibleIndex = 1
        Me.gccTrnID.Width = 87
        '
        'gccStatus
        '
        Me.gccStatus.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccStatus.AppearanceCell.Options.UseFont = True
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.MinWidth = 23
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 2
        Me.gccStatus.Width = 87
        '
        'gccUploaded
        '
        Me.gccUploaded.AppearanceCell.Options.UseTextOptions = True
        Me.gccUploaded.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccUploaded.Caption = "gccUploaded"
        Me.gccUploaded.FieldName = "Uploaded"
        Me.gccUploaded.MinWidth = 23
        Me.gccUploaded.Name = "gccUploaded"
        Me.gccUploaded.OptionsColumn.AllowEdit = False
        Me.gccUploaded.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccUploaded.Width = 87
        '
        'gccEmailStatus
        '
        Me.gccEmailStatus.Caption = "gccEmailStatus"
        Me.gccEmailStatus.FieldName = "EmailStatus"
        Me.gccEmailStatus.MinWidth = 23
        Me.gccEmailStatus.Name = "gccEmailStatus"
        Me.gccEmailStatus.OptionsColumn.AllowEdit = False
        Me.gccEmailStatus.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccEmailStatus.Visible = True
        Me.gccEmailStatus.VisibleIndex = 2
        Me.gccEmailStatus.Width = 87
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "gccTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 25
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 3
        Me.gccTrnCode.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 4
        Me.gccFundCode.Width = 87
        '
        'gccUnderlyingAsset
        '
        Me.gccUnderlyingAsset.Caption = "gccUnderlyingAsset"
        Me.gccUnderlyingAsset.FieldName = "UnderlyingAsset"
        Me.gccUnderlyingAsset.MinWidth = 23
        Me.gccUnderlyingAsset.Name = "gccUnderlyingAsset"
        Me.gccUnderlyingAsset.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingAsset.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccUnderlyingAsset.Visible = True
        Me.gccUnderlyingAsset.VisibleIndex = 5
        Me.gccUnderlyingAsset.Width = 87
        '
        'gccBaseCurrency
        '
        Me.gccBaseCurrency.Caption = "gccBaseCurrency"
        Me.gccBaseCurrency.FieldName = "BaseCurrency"
        Me.gccBaseCurrency.MinWidth = 23
        Me.gccBaseCurrency.Name = "gccBaseCurrency"
        Me.gccBaseCurrency.OptionsColumn.AllowEdit = False
        Me.gccBaseCurrency.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccBaseCurrency.Visible = True
        Me.gccBaseCurrency.VisibleIndex = 6
        Me.gccBaseCurrency.Width = 87
        '
        'gccAltCurrency
        '
        Me.gccAltCurrency.Caption = "gccAltCurrency"
        Me.gccAltCurrency.FieldName = "AltCurrency"
        Me.gccAltCurrency.MinWidth = 23
        Me.gccAltCurrency.Name = "gccAltCurrency"
        Me.gccAltCurrency.OptionsColumn.AllowEdit = False
        Me.gccAltCurrency.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccAltCurrency.Visible = True
        Me.gccAltCurrency.VisibleIndex = 7
        Me.gccAltCurrency.Width = 87
        '
        'gccSettCurrency
        '
        Me.gccSettCurrency.Caption = "gccSettCurrency"
        Me.gccSettCurrency.FieldName = "SettCurrency"
        Me.gccSettCurrency.MinWidth = 23
        Me.gccSettCurrency.Name = "gccSettCurrency"
        Me.gccSettCurrency.OptionsColumn.AllowEdit = False
        Me.gccSettCurrency.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSettCurrency.Visible = True
        Me.gccSettCurrency.VisibleIndex = 8
        Me.gccSettCurrency.Width = 87
        '
        'gccCP
        '
        Me.gccCP.Caption = "gccCP"
        Me.gccCP.FieldName = "qCPCode"
        Me.gccCP.MinWidth = 23
        Me.gccCP.Name = "gccCP"
        Me.gccCP.OptionsColumn.AllowEdit = False
        Me.gccCP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCP.Visible = True
        Me.gccCP.VisibleIndex = 9
        Me.gccCP.Width = 87
        '
        'gccOrderPrincipalAmt
        '
        Me.gccOrderPrincipalAmt.Caption = "gccOrderPrincipalAmt"
        Me.gccOrderPrincipalAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderPrincipalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderPrincipalAmt.FieldName = "OrderPrincipalAmt"
        Me.gccOrderPrincipalAmt.MinWidth = 23
        Me.gccOrderPrincipalAmt.Name = "gccOrderPrincipalAmt"
        Me.gccOrderPrincipalAmt.OptionsColumn.AllowEdit = False
        Me.gccOrderPrincipalAmt.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccOrderPrincipalAmt.Visible = True
        Me.gccOrderPrincipalAmt.VisibleIndex = 10
        Me.gccOrderPrincipalAmt.Width = 87
        '
        'gccPrincipalAmt
        '
        Me.gccPrincipalAmt.Caption = "gccPrincipalAmt"
        Me.gccPrincipalAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPrincipalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrincipalAmt.FieldName = "PrincipalAmt"
        Me.gccPrincipalAmt.MinWidth = 23
        Me.gccPrincipalAmt.Name = "gccPrincipalAmt"
        Me.gccPrincipalAmt.OptionsColumn.AllowEdit = False
        Me.gccPrincipalAmt.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPrincipalAmt.Visible = True
        Me.gccPrincipalAmt.VisibleIndex = 11
        Me.gccPrincipalAmt.Width = 87
        '
        'gccInvAmt
        '
        Me.gccInvAmt.Caption = "gccInvAmt"
        Me.gccInvAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccInvAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccInvAmt.FieldName = "SettleAmount"
        Me.gccInvAmt.MinWidth = 23
        Me.gccInvAmt.Name = "gccInvAmt"
        Me.gccInvAmt.OptionsColumn.AllowEdit = False
        Me.gccInvAmt.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccInvAmt.Visible = True
        Me.gccInvAmt.VisibleIndex = 12
        Me.gccInvAmt.Width = 87
        '
        'gccUnderlyingUnit
        '
        Me.gccUnderlyingUnit.Caption = "gccUnderlyingUnit"
        Me.gccUnderlyingUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUnderlyingUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUnderlyingUnit.FieldName = "AltCurUFV"
        Me.gccUnderlyingUnit.MinWidth = 23
        Me.gccUnderlyingUnit.Name = "gccUnderlyingUnit"
        Me.gccUnderlyingUnit.OptionsColumn.AllowEdit = False
        Me.gccUnderlyingUnit.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccUnderlyingUnit.Visible = True
        Me.gccUnderlyingUnit.VisibleIndex = 13
        Me.gccUnderlyingUnit.Width = 87
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 23
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 14
        Me.gccTradeDate.Width = 87
        '
        'gccStartDate
        '
        Me.gccStartDate.Caption = "gccStartDate"
        Me.gccStartDate.FieldName = "ValueDate"
        Me.gccStartDate.MinWidth = 23
        Me.gccStartDate.Name = "gccStartDate"
        Me.gccStartDate.OptionsColumn.AllowEdit = False
        Me.gccStartDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStartDate.Visible = True
        Me.gccStartDate.VisibleIndex = 15
        Me.gccStartDate.Width = 87
        '
        'gccExpDate
        '
        Me.gccExpDate.Caption = "gccExpDate"
        Me.gccExpDate.FieldName = "ExpiryDate"
        Me.gccExpDate.MinWidth = 23
        Me.gccExpDate.Name = "gccExpDate"
        Me.gccExpDate.OptionsColumn.AllowEdit = False
        Me.gccExpDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccExpDate.Visible = True
        Me.gccExpDate.VisibleIndex = 16
        Me.gccExpDate.Width = 87
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 23
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 17
        Me.gccMaturityDate.Width = 87
        '
        'gccLNPrice
        '
        Me.gccLNPrice.Caption = "gccLNPrice"
        Me.gccLNPrice.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccLNPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLNPrice.FieldName = "LNPrice"
        Me.gccLNPrice.MinWidth = 23
        Me.gccLNPrice.Name = "gccLNPrice"
        Me.gccLNPrice.OptionsColumn.AllowEdit = False
        Me.gccLNPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLNPrice.Visible = True
        Me.gccLNPrice.VisibleIndex = 18
        Me.gccLNPrice.Width = 87
        '
        'gccOrderYield
        '
        Me.gccOrderYield.Caption = "gccOrderYield"
        Me.gccOrderYield.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccOrderYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderYield.FieldName = "OrderYield"
        Me.gccOrderYield.MinWidth = 23
        Me.gccOrderYield.Name = "gccOrderYield"
        Me.gccOrderYield.OptionsColumn.AllowEdit = False
        Me.gccOrderYield.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccOrderYield.Visible = True
        Me.gccOrderYield.VisibleIndex = 19
        Me.gccOrderYield.Width = 87
        '
        'gccOrderWSYield
        '
        Me.gccOrderWSYield.Caption = "gccOrderWSYield"
        Me.gccOrderWSYield.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccOrderWSYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderWSYield.FieldName = "OrderWSYield"
        Me.gccOrderWSYield.MinWidth = 23
        Me.gccOrderWSYield.Name = "gccOrderWSYield"
        Me.gccOrderWSYield.OptionsColumn.AllowEdit = False
        Me.gccOrderWSYield.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccOrderWSYield.Visible = True
        Me.gccOrderWSYield.VisibleIndex = 20
        Me.gccOrderWSYield.Width = 87
        '
        'gccYield
        '
        Me.gccYield.Caption = "gccYield"
        Me.gccYield.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccYield.FieldName = "Yield"
        Me.gccYield.MinWidth = 23
        Me.gccYield.Name = "gccYield"
        Me.gccYield.OptionsColumn.AllowEdit = False
        Me.gccYield.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccYield.Visible = True
        Me.gccYield.VisibleIndex = 21
        Me.gccYield.Width = 87
        '
        'gccWSYield
        '
        Me.gccWSYield.Caption = "gccWSYield"
        Me.gccWSYield.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccWSYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSYield.FieldName = "WSYield"
        Me.gccWSYield.MinWidth = 23
        Me.gccWSYield.Name = "gccWSYield"
        Me.gccWSYield.OptionsColumn.AllowEdit = False
        Me.gccWSYield.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccWSYield.Visible = True
        Me.gccWSYield.VisibleIndex = 22
        Me.gccWSYield.Width = 87
        '
        'gccSpotPrice
        '
        Me.gccSpotPrice.Caption = "gccSpotPrice"
        Me.gccSpotPrice.FieldName = "SpotPrice"
        Me.gccSpotPrice.MinWidth = 23
        Me.gccSpotPrice.Name = "gccSpotPrice"
        Me.gccSpotPrice.OptionsColumn.AllowEdit = False
        Me.gccSpotPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSpotPrice.Visible = True
        Me.gccSpotPrice.VisibleIndex = 23
        Me.gccSpotPrice.Width = 87
        '
        'gccStrikePrice
        '
        Me.gccStrikePrice.Caption = "gccStrikePrice"
        Me.gccStrikePrice.FieldName = "StrikePrice"
        Me.gccStrikePrice.MinWidth = 23
        Me.gccStrikePrice.Name = "gccStrikePrice"
        Me.gccStrikePrice.OptionsColumn.AllowEdit = False
        Me.gccStrikePrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStrikePrice.Visible = True
        Me.gccStrikePrice.VisibleIndex = 24
        Me.gccStrikePrice.Width = 87
        '
        'gccSpread
        '
        Me.gccSpread.Caption = "gccSpread"
        Me.gccSpread.FieldName = "Spread"
        Me.gccSpread.MinWidth = 23
        Me.gccSpread.Name = "gccSpread"
        Me.gccSpread.OptionsColumn.AllowEdit = False
        Me.gccSpread.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccSpread.Visible = True
        Me.gccSpread.VisibleIndex = 25
        Me.gccSpread.Width = 87
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRateSF"
        Me.gccExchgRate.MinWidth = 23
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.OptionsColumn.AllowEdit = False
        Me.gccExchgRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 27
        Me.gccExchgRate.Width = 87
        '
        'gccProfitCur
        '
        Me.gccProfitCur.Caption = "gccProfitCur"
        Me.gccProfitCur.FieldName = "BaseCurrency"
        Me.gccProfitCur.MinWidth = 23
        Me.gccProfitCur.Name = "gccProfitCur"
        Me.gccProfitCur.OptionsColumn.AllowEdit = False
        Me.gccProfitCur.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccProfitCur.Visible = True
        Me.gccProfitCur.VisibleIndex = 28
        Me.gccProfitCur.Width = 87
        '
        'gccCurrMktYield
        '
        Me.gccCurrMktYield.Caption = "gccCurrMktYield"
        Me.gccCurrMktYield.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccCurrMktYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCurrMktYield.FieldName = "CurrentMktYield"
        Me.gccCurrMktYield.MinWidth = 23
        Me.gccCurrMktYield.Name = "gccCurrMktYield"
        Me.gccCurrMktYield.OptionsColumn.AllowEdit = False
        Me.gccCurrMktYield.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCurrMktYield.Width = 87
        '
        'gccDerType
        '
        Me.gccDerType.Caption = "gccDerType"
        Me.gccDerType.FieldName = "qDerType"
        Me.gccDerType.MinWidth = 23
        Me.gccDerType.Name = "gccDerType"
        Me.gccDerType.OptionsColumn.AllowEdit = False
        Me.gccDerType.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccDerType.Visible = True
        Me.gccDerType.VisibleIndex = 25
        Me.gccDerType.Width = 87
        '
        'gccHandlingRate
        '
        Me.gccHandlingRate.Caption = "gccHandlingRate"
        Me.gccHandlingRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccHandlingRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHandlingRate.FieldName = "HandlingRate"
        Me.gccHandlingRate.MinWidth = 25
        Me.gccHandlingRate.Name = "gccHandlingRate"
        Me.gccHandlingRate.OptionsColumn.AllowEdit = False
        Me.gccHandlingRate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccHandlingRate.Visible = True
        Me.gccHandlingRate.VisibleIndex = 29
        Me.gccHandlingRate.Width = 87
        '
        'gccHandlingFee
        '
        Me.gccHandlingFee.Caption = "gccHandlingFee"
        Me.gccHandlingFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHandlingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHandlingFee.FieldName = "HandlingFee"
        Me.gccHandlingFee.MinWidth = 25
        Me.gccHandlingFee.Name = "gccHandlingFee"
        Me.gccHandlingFee.OptionsColumn.AllowEdit = False
        Me.gccHandlingFee.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccHandlingFee.Visible = True
        Me.gccHandlingFee.VisibleIndex = 31
        Me.gccHandlingFee.Width = 87
        '
        'gccMaturityMasterID
        '
        Me.gccMaturityMasterID.Caption = "gccMaturityMasterID"
        Me.gccMaturityMasterID.FieldName = "MaturityMasterID"
        Me.gccMaturityMasterID.MinWidth = 25
        Me.gccMaturityMasterID.Name = "gccMaturityMasterID"
        Me.gccMaturityMasterID.OptionsColumn.AllowEdit = False
        Me.gccMaturityMasterID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMaturityMasterID.Visible = True
        Me.gccMaturityMasterID.VisibleIndex = 32
        Me.gccMaturityMasterID.Width = 87
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 23
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 33
        Me.gccRemarks.Width = 87
        '
        'gccConvUnderlying
        '
        Me.gccConvUnderlying.Caption = "gccConvUnderlying"
        Me.gccConvUnderlying.FieldName = "ConvertUnderlying"
        Me.gccConvUnderlying.MinWidth = 25
        Me.gccConvUnderlying.Name = "gccConvUnderlying"
        Me.gccConvUnderlying.OptionsColumn.AllowEdit = False
        Me.gccConvUnderlying.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccConvUnderlying.Visible = True
        Me.gccConvUnderlying.VisibleIndex = 34
        Me.gccConvUnderlying.Width = 94
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Controls.Add(Me.btnEdit)
        Me.PanelControl1.Controls.Add(Me.lblInformation)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 612)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1190, 82)
        Me.PanelControl1.TabIndex = 67
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Delete
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(991, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 78)
        Me.btnCancel.TabIndex = 66
        Me.btnCancel.Text = "btnCancel"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(1087, 2)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(101, 78)
        Me.btnEdit.TabIndex = 65
        Me.btnEdit.Text = "btnEdit"
        '
        'gccMaturityProfit
        '
        Me.gccMaturityProfit.Caption = "gccMaturityProfit"
        Me.gccMaturityProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMaturityProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMaturityProfit.FieldName = "MaturityProfit"
        Me.gccMaturityProfit.MinWidth = 25
        Me.gccMaturityProfit.Name = "gccMaturityProfit"
        Me.gccMaturityProfit.OptionsColumn.AllowEdit = False
        Me.gccMaturityProfit.Visible = True
        Me.gccMaturityProfit.VisibleIndex = 26
        Me.gccMaturityProfit.Width = 94
        '
        'FormLNKFoTrnListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1190, 694)
        Me.Controls.Add(Me.gcDCIFoTrnList)
        Me.Controls.Add(Me.grpDCIList)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormLNKFoTrnListing"
        Me.Text = "FormDCIFoTrnListing"
        CType(Me.grpDCIList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDCIList.ResumeLayout(False)
        Me.grpDCIList.PerformLayout()
        CType(Me.chkCmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDCIFoTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDCIFoTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpDCIList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcDCIFoTrnList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDCIFoTrnList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBaseCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAltCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderWSYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpiryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccWSProfit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUploaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccOrderPrincipalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEmailStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrMktYield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCmbStatus As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblInformation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccUnderlyingAsset As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccExpDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSpotPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStrikePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSpread As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccProfitCur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDerType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccInvAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnderlyingUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLNPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHandlingRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHandlingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccConvUnderlying As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityProfit As DevExpress.XtraGrid.Columns.GridColumn
End Class
