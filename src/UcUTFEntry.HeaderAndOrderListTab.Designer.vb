Partial Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFEntry))
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule12 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue12 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule13 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue13 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule14 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue14 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule15 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue15 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        ToolTipTitleItem25.Text = "Export to Excel"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Click to Export Enquiry Data to Excel"
        SuperToolTip9.Items.Add(ToolTipTitleItem25)
        SuperToolTip9.Items.Add(ToolTipItem25)
        Me.btnExcel.SuperTip = SuperToolTip9
        Me.btnExcel.TabIndex = 5
        Me.btnExcel.Text = "Excel"
        '
        'btnEnquiry
        '
        Me.btnEnquiry.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEnquiry.Location = New System.Drawing.Point(651, 0)
        Me.btnEnquiry.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(110, 60)
        ToolTipTitleItem26.Text = "Enquiry"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Click to search for Order Transactions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Search Items:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1. Trade Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Fund Code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Account Code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4. Agent Code"
        SuperToolTip10.Items.Add(ToolTipTitleItem26)
        SuperToolTip10.Items.Add(ToolTipItem26)
        Me.btnEnquiry.SuperTip = SuperToolTip10
        Me.btnEnquiry.TabIndex = 6
        Me.btnEnquiry.Text = "Enquiry"
        '
        'btnEReset
        '
        Me.btnEReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEReset.Location = New System.Drawing.Point(761, 0)
        Me.btnEReset.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnEReset.Name = "btnEReset"
        Me.btnEReset.Size = New System.Drawing.Size(110, 60)
        ToolTipTitleItem27.Text = "Reset"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Click to Reset the Screen"
        SuperToolTip11.Items.Add(ToolTipTitleItem27)
        SuperToolTip11.Items.Add(ToolTipItem27)
        Me.btnEReset.SuperTip = SuperToolTip11
        Me.btnEReset.TabIndex = 7
        Me.btnEReset.Text = "Reset"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.pHeader)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(873, 66)
        Me.PanelControl1.TabIndex = 1
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(873, 66)
        Me.pHeader.TabIndex = 7
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(50, 2)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(124, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(186, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "UTF Purchase and Sale Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(124, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(80, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "UTF Entry"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.AppearancePage.Header.Font = New System.Drawing.Font("Sylfaen", 10.0!)
        Me.XtraTabControl2.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage3
        Me.XtraTabControl2.Size = New System.Drawing.Size(618, 853)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3})
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.gcOrderList)
        Me.XtraTabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(616, 819)
        Me.XtraTabPage3.Text = "Order List"
        '
        'gcOrderList
        '
        Me.gcOrderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOrderList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcOrderList.Location = New System.Drawing.Point(0, 0)
        Me.gcOrderList.MainView = Me.gvOrderList
        Me.gcOrderList.Margin = New System.Windows.Forms.Padding(4)
        Me.gcOrderList.Name = "gcOrderList"
        Me.gcOrderList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RPBtnDelete})
        Me.gcOrderList.Size = New System.Drawing.Size(616, 819)
        Me.gcOrderList.TabIndex = 0
        Me.gcOrderList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOrderList})
        '
        'gvOrderList
        '
        Me.gvOrderList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccDelete, Me.gccStatusDesc, Me.gccOrderID, Me.gccAccountCode, Me.gccOriAccCode, Me.gccAccName, Me.gccFundCode, Me.gccFundName, Me.gccAgentCode, Me.gccTrnDesc, Me.gccOrderUnits, Me.gccFullRedeem, Me.gccOrderPrice, Me.gccNetProceed, Me.gccGrossProceed, Me.gccTradeDate, Me.gccValueDate, Me.gccActSettleDate, Me.gccUPFrCharRate, Me.gccTotUPFrCharge, Me.gccUpfrontGST, Me.gccBankCharges, Me.gccTotCommAmt, Me.gccNetInvAmt, Me.gccBankAccNo, Me.gccReferenceNo, Me.gccReleaseControl, Me.gccBreachID, Me.gccRemarks, Me.gccEPFTransactionCode, Me.gccUPFrChargeAmt, Me.gccCpgCommAmt, Me.gccBaseCommAmt, Me.gccCpgUpfrontAmt, Me.gccTrnCode, Me.gccUpfrontRebate, Me.gccCampaignCode, Me.gccExpSettleDate, Me.gccSettleMethod, Me.gccBaseCommRate, Me.gccChargeCode, Me.gccCommAdj, Me.gccSettleReconKey, Me.gccStatus, Me.gccRemark, Me.gccCPCode, Me.gccqUTFOrderID, Me.gccOrderUnit2, Me.gccOrderProceed2, Me.gccTranCost, Me.gccSwitchFee, Me.gccTransferFee, Me.gccPRSContributeType})
        Me.gvOrderList.DetailHeight = 430
        GridFormatRule7.Column = Me.gccNetProceed
        GridFormatRule7.Description = Nothing
        GridFormatRule7.Name = "Format0"
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue7.Value1 = "0"
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Column = Me.gccUPFrChargeAmt
        GridFormatRule8.Description = Nothing
        GridFormatRule8.Name = "Format1"
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue8.Value1 = "0"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        GridFormatRule9.Column = Me.gccBaseCommAmt
        GridFormatRule9.Description = Nothing
        GridFormatRule9.Name = "Format2"
        FormatConditionRuleValue9.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue9.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue9.Value1 = "0"
        GridFormatRule9.Rule = FormatConditionRuleValue9
        GridFormatRule10.Column = Me.gccBankCharges
        GridFormatRule10.Description = Nothing
        GridFormatRule10.Name = "Format3"
        FormatConditionRuleValue10.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue10.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue10.Value1 = "0"
        GridFormatRule10.Rule = FormatConditionRuleValue10
        GridFormatRule11.Column = Me.gccUpfrontRebate
        GridFormatRule11.Description = Nothing
        GridFormatRule11.Name = "Format4"
        FormatConditionRuleValue11.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue11.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue11.Value1 = "0"
        GridFormatRule11.Rule = FormatConditionRuleValue11
        GridFormatRule12.Column = Me.gccNetInvAmt
        GridFormatRule12.Description = Nothing
        GridFormatRule12.Name = "Format5"
        FormatConditionRuleValue12.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue12.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue12.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue12.Value1 = "0"
        GridFormatRule12.Rule = FormatConditionRuleValue12
        GridFormatRule13.Column = Me.gccOrderUnits
        GridFormatRule13.Description = Nothing
        GridFormatRule13.Name = "Format6"
        FormatConditionRuleValue13.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue13.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue13.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue13.Value1 = "0"
        GridFormatRule13.Rule = FormatConditionRuleValue13
        GridFormatRule14.Column = Me.gccBreachID
        GridFormatRule14.Description = Nothing
        GridFormatRule14.Name = "Format7"
        FormatConditionRuleValue14.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue14.Appearance.ForeColor = System.Drawing.Color.White
        FormatConditionRuleValue14.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue14.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue14.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue14.Value1 = CType(1, Short)
        GridFormatRule14.Rule = FormatConditionRuleValue14
        GridFormatRule15.Column = Me.gccStatus
        GridFormatRule15.ColumnApplyTo = Me.gccStatusDesc
        GridFormatRule15.Description = Nothing
        GridFormatRule15.Name = "Format8"
        FormatConditionRuleValue15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue15.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue15.Appearance.Options.UseFont = True
        FormatConditionRuleValue15.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue15.Value1 = "N"
        GridFormatRule15.Rule = FormatConditionRuleValue15
        Me.gvOrderList.FormatRules.Add(GridFormatRule7)
        Me.gvOrderList.FormatRules.Add(GridFormatRule8)
        Me.gvOrderList.FormatRules.Add(GridFormatRule9)
        Me.gvOrderList.FormatRules.Add(GridFormatRule10)
        Me.gvOrderList.FormatRules.Add(GridFormatRule11)
        Me.gvOrderList.FormatRules.Add(GridFormatRule12)
        Me.gvOrderList.FormatRules.Add(GridFormatRule13)
        Me.gvOrderList.FormatRules.Add(GridFormatRule14)
        Me.gvOrderList.FormatRules.Add(GridFormatRule15)
        Me.gvOrderList.GridControl = Me.gcOrderList
        Me.gvOrderList.Name = "gvOrderList"
        Me.gvOrderList.OptionsEditForm.PopupEditFormWidth = 933
        Me.gvOrderList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvOrderList.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvOrderList.OptionsView.ColumnAutoWidth = False
        Me.gvOrderList.OptionsView.ShowFooter = True
        Me.gvOrderList.OptionsView.ShowGroupPanel = False
        '
        'gccDelete
        '
        Me.gccDelete.Caption = "Delete"
        Me.gccDelete.ColumnEdit = Me.RPBtnDelete
        Me.gccDelete.MinWidth = 23
        Me.gccDelete.Name = "gccDelete"
        Me.gccDelete.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccDelete.OptionsColumn.AllowMove = False
        Me.gccDelete.ToolTip = "Click Delete to delete record"
        Me.gccDelete.Visible = True
        Me.gccDelete.VisibleIndex = 0
        Me.gccDelete.Width = 87
        '
        'RPBtnDelete
        '
        Me.RPBtnDelete.AutoHeight = False
        SerializableAppearanceObject1.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject1.Options.UseBackColor = True
        SerializableAppearanceObject2.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject2.Options.UseBackColor = True
        SerializableAppearanceObject3.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject3.Options.UseBackColor = True
        SerializableAppearanceObject4.BackColor = System.Drawing.Color.Lavender
        SerializableAppearanceObject4.Options.UseBackColor = True
        Me.RPBtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Cancel", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RPBtnDelete.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RPBtnDelete.Name = "RPBtnDelete"
        Me.RPBtnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gccOrderID
        '
        Me.gccOrderID.Caption = "Trn ID"
        Me.gccOrderID.FieldName = "qUTFTrnID"
        Me.gccOrderID.MinWidth = 23
        Me.gccOrderID.Name = "gccOrderID"
        Me.gccOrderID.OptionsColumn.AllowEdit = False
        Me.gccOrderID.OptionsColumn.ReadOnly = True
        Me.gccOrderID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qUTFTrnID", "Total:")})
        Me.gccOrderID.Visible = True
        Me.gccOrderID.VisibleIndex = 2
        Me.gccOrderID.Width = 87
        '
        'gccAccountCode
        '
        Me.gccAccountCode.Caption = "Fund Code"
        Me.gccAccountCode.FieldName = "qFundCode"
        Me.gccAccountCode.MinWidth = 23
        Me.gccAccountCode.Name = "gccAccountCode"
        Me.gccAccountCode.OptionsColumn.AllowEdit = False
        Me.gccAccountCode.OptionsColumn.ReadOnly = True
        Me.gccAccountCode.Visible = True
        Me.gccAccountCode.VisibleIndex = 3
        Me.gccAccountCode.Width = 87
        '
        'gccOriAccCode
        '
        Me.gccOriAccCode.Caption = "Alt. Fund Code"
        Me.gccOriAccCode.FieldName = "OriAccountCode"
        Me.gccOriAccCode.MinWidth = 23
        Me.gccOriAccCode.Name = "gccOriAccCode"
        Me.gccOriAccCode.OptionsColumn.AllowEdit = False
        Me.gccOriAccCode.OptionsColumn.ReadOnly = True
        Me.gccOriAccCode.Visible = True
        Me.gccOriAccCode.VisibleIndex = 4
        Me.gccOriAccCode.Width = 87
        '
        'gccAccName
        '
        Me.gccAccName.Caption = "Fund Name"
        Me.gccAccName.FieldName = "FundName"
        Me.gccAccName.MinWidth = 23
        Me.gccAccName.Name = "gccAccName"
        Me.gccAccName.OptionsColumn.AllowEdit = False
        Me.gccAccName.OptionsColumn.ReadOnly = True
        Me.gccAccName.Visible = True
        Me.gccAccName.VisibleIndex = 5
        Me.gccAccName.Width = 87
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Stock Code"
        Me.gccFundCode.FieldName = "qStockCode"
        Me.gccFundCode.MinWidth = 23
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 6
        Me.gccFundCode.Width = 87
        '
        'gccFundName
        '
        Me.gccFundName.Caption = "Stock Name"
        Me.gccFundName.FieldName = "StockName"
        Me.gccFundName.MinWidth = 23
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.OptionsColumn.ReadOnly = True
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 7
        Me.gccFundName.Width = 87
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 23
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.OptionsColumn.AllowEdit = False
        Me.gccAgentCode.OptionsColumn.ReadOnly = True
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 8
        Me.gccAgentCode.Width = 87
        '
        'gccTrnDesc
        '
        Me.gccTrnDesc.Caption = "Transaction Type"
        Me.gccTrnDesc.FieldName = "TrnDesc"
        Me.gccTrnDesc.MinWidth = 23
        Me.gccTrnDesc.Name = "gccTrnDesc"
        Me.gccTrnDesc.OptionsColumn.AllowEdit = False
        Me.gccTrnDesc.OptionsColumn.ReadOnly = True
        Me.gccTrnDesc.Visible = True
        Me.gccTrnDesc.VisibleIndex = 9
        Me.gccTrnDesc.Width = 87
        '
        'gccFullRedeem
        '
        Me.gccFullRedeem.Caption = "Full Redemption"
        Me.gccFullRedeem.FieldName = "FullRedemption"
        Me.gccFullRedeem.MinWidth = 23
        Me.gccFullRedeem.Name = "gccFullRedeem"
        Me.gccFullRedeem.OptionsColumn.AllowEdit = False
        Me.gccFullRedeem.OptionsColumn.ReadOnly = True
        Me.gccFullRedeem.Visible = True
        Me.gccFullRedeem.VisibleIndex = 11
        Me.gccFullRedeem.Width = 87
        '
        'gccOrderPrice
        '
        Me.gccOrderPrice.Caption = "Trn Price"
        Me.gccOrderPrice.DisplayFormat.FormatString = "f6"
        Me.gccOrderPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderPrice.FieldName = "TranPrice"
        Me.gccOrderPrice.MinWidth = 23
        Me.gccOrderPrice.Name = "gccOrderPrice"
        Me.gccOrderPrice.OptionsColumn.AllowEdit = False
        Me.gccOrderPrice.OptionsColumn.ReadOnly = True
        Me.gccOrderPrice.Visible = True
        Me.gccOrderPrice.VisibleIndex = 12
        Me.gccOrderPrice.Width = 87
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.Caption = "GrossProceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "GrossProceed"
        Me.gccGrossProceed.MinWidth = 23
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.OptionsColumn.AllowEdit = False
        Me.gccGrossProceed.OptionsColumn.ReadOnly = True
        Me.gccGrossProceed.Visible = True
        Me.gccGrossProceed.VisibleIndex = 13
        Me.gccGrossProceed.Width = 87
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.DisplayFormat.FormatString = "d"
        Me.gccTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 23
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.ReadOnly = True
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 14
        Me.gccTradeDate.Width = 87
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.DisplayFormat.FormatString = "d"
        Me.gccValueDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 23
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.OptionsColumn.ReadOnly = True
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 15
        Me.gccValueDate.Width = 87
        '
        'gccActSettleDate
        '
        Me.gccActSettleDate.Caption = "Settle Date"
        Me.gccActSettleDate.DisplayFormat.FormatString = "d"
        Me.gccActSettleDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccActSettleDate.FieldName = "SettleDate"
        Me.gccActSettleDate.MinWidth = 23
        Me.gccActSettleDate.Name = "gccActSettleDate"
        Me.gccActSettleDate.OptionsColumn.AllowEdit = False
        Me.gccActSettleDate.OptionsColumn.ReadOnly = True
        Me.gccActSettleDate.Visible = True
        Me.gccActSettleDate.VisibleIndex = 16
        Me.gccActSettleDate.Width = 87
        '
        'gccUPFrCharRate
        '
        Me.gccUPFrCharRate.Caption = "UPFr Char Rate"
        Me.gccUPFrCharRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccUPFrCharRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUPFrCharRate.FieldName = "UpfrontRate"
        Me.gccUPFrCharRate.MinWidth = 23
        Me.gccUPFrCharRate.Name = "gccUPFrCharRate"
        Me.gccUPFrCharRate.OptionsColumn.AllowEdit = False
        Me.gccUPFrCharRate.OptionsColumn.ReadOnly = True
        Me.gccUPFrCharRate.Visible = True
        Me.gccUPFrCharRate.VisibleIndex = 17
        Me.gccUPFrCharRate.Width = 87
        '
        'gccTotUPFrCharge
        '
        Me.gccTotUPFrCharge.Caption = "Upfront Charge"
        Me.gccTotUPFrCharge.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotUPFrCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotUPFrCharge.FieldName = "TotUPFrCharge"
        Me.gccTotUPFrCharge.MinWidth = 23
        Me.gccTotUPFrCharge.Name = "gccTotUPFrCharge"
        Me.gccTotUPFrCharge.OptionsColumn.AllowEdit = False
        Me.gccTotUPFrCharge.OptionsColumn.ReadOnly = True
        Me.gccTotUPFrCharge.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotUPFrCharge", "{0:n2}")})
        Me.gccTotUPFrCharge.Visible = True
        Me.gccTotUPFrCharge.VisibleIndex = 18
        Me.gccTotUPFrCharge.Width = 87
        '
        'gccTotCommAmt
        '
        Me.gccTotCommAmt.Caption = "Comm Amount"
        Me.gccTotCommAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTotCommAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotCommAmt.FieldName = "TotCommAmt"
        Me.gccTotCommAmt.MinWidth = 23
        Me.gccTotCommAmt.Name = "gccTotCommAmt"
        Me.gccTotCommAmt.OptionsColumn.AllowEdit = False
        Me.gccTotCommAmt.OptionsColumn.ReadOnly = True
        Me.gccTotCommAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotCommAmt", "{0:n2}")})
        Me.gccTotCommAmt.Visible = True
        Me.gccTotCommAmt.VisibleIndex = 21
        Me.gccTotCommAmt.Width = 87
        '
        'gccBankAccNo
        '
        Me.gccBankAccNo.Caption = "Bank Acc"
        Me.gccBankAccNo.FieldName = "qBankAccNo"
        Me.gccBankAccNo.MinWidth = 23
        Me.gccBankAccNo.Name = "gccBankAccNo"
        Me.gccBankAccNo.OptionsColumn.AllowEdit = False
        Me.gccBankAccNo.OptionsColumn.ReadOnly = True
        Me.gccBankAccNo.Visible = True
        Me.gccBankAccNo.VisibleIndex = 23
        Me.gccBankAccNo.Width = 87
        '
        'gccReferenceNo
        '
        Me.gccReferenceNo.Caption = "Reference No"
        Me.gccReferenceNo.FieldName = "ThirdPartyRefId"
        Me.gccReferenceNo.MinWidth = 23
        Me.gccReferenceNo.Name = "gccReferenceNo"
        Me.gccReferenceNo.OptionsColumn.AllowEdit = False
        Me.gccReferenceNo.OptionsColumn.ReadOnly = True
        Me.gccReferenceNo.Visible = True
        Me.gccReferenceNo.VisibleIndex = 24
        Me.gccReferenceNo.Width = 87
        '
        'gccReleaseControl
        '
        Me.gccReleaseControl.Caption = "Release Control"
        Me.gccReleaseControl.FieldName = "ReleaseControl"
        Me.gccReleaseControl.MinWidth = 23
        Me.gccReleaseControl.Name = "gccReleaseControl"
        Me.gccReleaseControl.OptionsColumn.AllowEdit = False
        Me.gccReleaseControl.OptionsColumn.ReadOnly = True
        Me.gccReleaseControl.Visible = True
        Me.gccReleaseControl.VisibleIndex = 25
        Me.gccReleaseControl.Width = 87
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "Remarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 23
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.OptionsColumn.ReadOnly = True
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 27
        Me.gccRemarks.Width = 87
        '
        'gccEPFTransactionCode
        '
        Me.gccEPFTransactionCode.Caption = "EPF Trn Code"
        Me.gccEPFTransactionCode.FieldName = "EPFTransactionCode"
        Me.gccEPFTransactionCode.MinWidth = 23
        Me.gccEPFTransactionCode.Name = "gccEPFTransactionCode"
        Me.gccEPFTransactionCode.OptionsColumn.AllowEdit = False
        Me.gccEPFTransactionCode.OptionsColumn.ReadOnly = True
        Me.gccEPFTransactionCode.Width = 87
        '
        'gccCpgCommAmt
        '
        Me.gccCpgCommAmt.Caption = "Campaign Comm"
        Me.gccCpgCommAmt.FieldName = "CpgCommAmt"
        Me.gccCpgCommAmt.MinWidth = 23
        Me.gccCpgCommAmt.Name = "gccCpgCommAmt"
        Me.gccCpgCommAmt.Width = 87
        '
        'gccCpgUpfrontAmt
        '
        Me.gccCpgUpfrontAmt.Caption = "Campaign Upfont"
        Me.gccCpgUpfrontAmt.FieldName = "CpgUpFrAmt"
        Me.gccCpgUpfrontAmt.MinWidth = 23
        Me.gccCpgUpfrontAmt.Name = "gccCpgUpfrontAmt"
        Me.gccCpgUpfrontAmt.Width = 87
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "qTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.MinWidth = 23
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.Width = 87
        '
        'gccUpfrontGST
        '
        Me.gccUpfrontGST.Caption = "Tax Amount"
        Me.gccUpfrontGST.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUpfrontGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUpfrontGST.FieldName = "GSTAmount"
        Me.gccUpfrontGST.MinWidth = 23
        Me.gccUpfrontGST.Name = "gccUpfrontGST"
        Me.gccUpfrontGST.OptionsColumn.AllowEdit = False
        Me.gccUpfrontGST.OptionsColumn.ReadOnly = True
        Me.gccUpfrontGST.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GSTAmount", "{0:n2}")})
        Me.gccUpfrontGST.Visible = True
        Me.gccUpfrontGST.VisibleIndex = 19
        Me.gccUpfrontGST.Width = 87
        '
        'gccCampaignCode
        '
        Me.gccCampaignCode.Caption = "qCampaignCode"
        Me.gccCampaignCode.FieldName = "qCampaignCode"
        Me.gccCampaignCode.MinWidth = 23
        Me.gccCampaignCode.Name = "gccCampaignCode"
        Me.gccCampaignCode.Width = 87
        '
        'gccExpSettleDate
        '
        Me.gccExpSettleDate.Caption = "ExpSettleDate"
        Me.gccExpSettleDate.FieldName = "ExpSettleDate"
        Me.gccExpSettleDate.MinWidth = 23
        Me.gccExpSettleDate.Name = "gccExpSettleDate"
        Me.gccExpSettleDate.Width = 87
        '
        'gccSettleMethod
        '
        Me.gccSettleMethod.Caption = "SettleMethod"
        Me.gccSettleMethod.FieldName = "SettleMethod"
        Me.gccSettleMethod.MinWidth = 23
        Me.gccSettleMethod.Name = "gccSettleMethod"
        Me.gccSettleMethod.Width = 87
        '
        'gccBaseCommRate
        '
        Me.gccBaseCommRate.Caption = "BaseCommRate"
        Me.gccBaseCommRate.FieldName = "BaseCommRate"
        Me.gccBaseCommRate.MinWidth = 23
        Me.gccBaseCommRate.Name = "gccBaseCommRate"
        Me.gccBaseCommRate.Width = 87
        '
        'gccChargeCode
        '
        Me.gccChargeCode.Caption = "qChargeCode"
        Me.gccChargeCode.FieldName = "qChargeCode"
        Me.gccChargeCode.MinWidth = 23
        Me.gccChargeCode.Name = "gccChargeCode"
        Me.gccChargeCode.Width = 87
        '
        'gccCommAdj
        '
        Me.gccCommAdj.Caption = "CommAdj"
        Me.gccCommAdj.FieldName = "CommAdj"
        Me.gccCommAdj.MinWidth = 23
        Me.gccCommAdj.Name = "gccCommAdj"
        Me.gccCommAdj.Width = 87
        '
        'gccSettleReconKey
        '
        Me.gccSettleReconKey.Caption = "ReconKey"
        Me.gccSettleReconKey.FieldName = "ReconKey"
        Me.gccSettleReconKey.MinWidth = 23
        Me.gccSettleReconKey.Name = "gccSettleReconKey"
        Me.gccSettleReconKey.Width = 87
        '
        'gccRemark
        '
        Me.gccRemark.Caption = "Remark"
        Me.gccRemark.FieldName = "Remark"
        Me.gccRemark.MinWidth = 23
        Me.gccRemark.Name = "gccRemark"
        Me.gccRemark.Width = 87
        '
        'gccCPCode
        '
        Me.gccCPCode.Caption = "qCPCode"
        Me.gccCPCode.FieldName = "qCPCode"
        Me.gccCPCode.MinWidth = 23
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.Width = 87
        '
        'gccqUTFOrderID
        '
        Me.gccqUTFOrderID.Caption = "qUTFOrderID"
        Me.gccqUTFOrderID.FieldName = "qUTFOrderID"
        Me.gccqUTFOrderID.MinWidth = 24
        Me.gccqUTFOrderID.Name = "gccqUTFOrderID"
        Me.gccqUTFOrderID.Width = 87
        '
        'gccOrderUnit2
        '
        Me.gccOrderUnit2.Caption = "OrderUnit"
        Me.gccOrderUnit2.FieldName = "OrderUnit"
        Me.gccOrderUnit2.MinWidth = 24
        Me.gccOrderUnit2.Name = "gccOrderUnit2"
        Me.gccOrderUnit2.Width = 87
        '
        'gccOrderProceed2
        '
        Me.gccOrderProceed2.Caption = "OrderProceed"
        Me.gccOrderProceed2.FieldName = "OrderProceed"
        Me.gccOrderProceed2.MinWidth = 24
        Me.gccOrderProceed2.Name = "gccOrderProceed2"
        Me.gccOrderProceed2.Width = 87
        '
        'gccTranCost
        '
        Me.gccTranCost.Caption = "TranCost"
        Me.gccTranCost.FieldName = "TranCost"
        Me.gccTranCost.MinWidth = 24
        Me.gccTranCost.Name = "gccTranCost"
        Me.gccTranCost.Width = 94
        '
        'gccSwitchFee
        '
        Me.gccSwitchFee.Caption = "SwitchFee"
        Me.gccSwitchFee.FieldName = "SwitchFee"
        Me.gccSwitchFee.MinWidth = 24
        Me.gccSwitchFee.Name = "gccSwitchFee"
        Me.gccSwitchFee.Width = 94
        '
        'gccTransferFee
        '
        Me.gccTransferFee.Caption = "TransferFee"
        Me.gccTransferFee.FieldName = "TransferFee"
        Me.gccTransferFee.MinWidth = 24
        Me.gccTransferFee.Name = "gccTransferFee"
        Me.gccTransferFee.Width = 94
        '
        'gccPRSContributeType
        '
        Me.gccPRSContributeType.Caption = "PRS Contribute Type"
        Me.gccPRSContributeType.FieldName = "PRSContributeType"
        Me.gccPRSContributeType.MinWidth = 24
        Me.gccPRSContributeType.Name = "gccPRSContributeType"
        Me.gccPRSContributeType.Visible = True
        Me.gccPRSContributeType.VisibleIndex = 28
        Me.gccPRSContributeType.Width = 94
        '
        'UcUTFEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcUTFEntry"
        Me.Size = New System.Drawing.Size(1503, 853)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPRSContributeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccountCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettleMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFullRedeem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfChargeAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfChargeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankAccNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCampaignCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEPFTransactionCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBaseCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReleaseControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBankCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcUpfRebate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpExpSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCommAdj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActualSettle.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpActualSettle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCpgCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChequeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotUpfCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCpgUpfrontAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcOrderPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUpfrontGSTAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcOrderUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrderID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChargeCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcNetInvAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RGInvestMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcProceed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.ListBreachDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.ListRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.dtpEEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.calcETotalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcETotalUnits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEChequeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEAccountCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.gcOrderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOrderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RPBtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidateOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidateTranType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
