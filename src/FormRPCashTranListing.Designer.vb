<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRPCashTranListing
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
        Me.GcCashTrnList = New DevExpress.XtraEditors.GroupControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCshTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcCshTrnView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIntRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GcCashTrnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCashTrnList.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcCashTrnList
        '
        Me.GcCashTrnList.Controls.Add(Me.btnList)
        Me.GcCashTrnList.Controls.Add(Me.cmbFundCode)
        Me.GcCashTrnList.Controls.Add(Me.dtTradeDate)
        Me.GcCashTrnList.Controls.Add(Me.lblTradeDate)
        Me.GcCashTrnList.Controls.Add(Me.lblFund)
        Me.GcCashTrnList.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcCashTrnList.Location = New System.Drawing.Point(0, 0)
        Me.GcCashTrnList.Name = "GcCashTrnList"
        Me.GcCashTrnList.Size = New System.Drawing.Size(871, 78)
        Me.GcCashTrnList.TabIndex = 53
        Me.GcCashTrnList.Text = "GcCashTrnList"
        '
        'btnList
        '
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(780, 23)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(89, 53)
        Me.btnList.TabIndex = 65
        Me.btnList.Text = "btnList"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(115, 49)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 60
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(115, 23)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        '
        '
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.dtTradeDate.TabIndex = 61
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(11, 26)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 62
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(11, 52)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 59
        Me.lblFund.Text = "lblFund"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 510)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(871, 63)
        Me.PanelControl1.TabIndex = 73
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Controls.Add(Me.btnEdit)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(366, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(503, 59)
        Me.PanelControl2.TabIndex = 73
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(410, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 56)
        Me.btnCancel.TabIndex = 74
        Me.btnCancel.Text = "btnCancel"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(321, 1)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(89, 56)
        Me.btnEdit.TabIndex = 73
        Me.btnEdit.Text = "btnEdit"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcCshTrn)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 78)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(871, 432)
        Me.PanelControl3.TabIndex = 74
        '
        'gcCshTrn
        '
        Me.gcCshTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCshTrn.Location = New System.Drawing.Point(2, 2)
        Me.gcCshTrn.MainView = Me.gcCshTrnView
        Me.gcCshTrn.Name = "gcCshTrn"
        Me.gcCshTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcCshTrn.Size = New System.Drawing.Size(867, 428)
        Me.gcCshTrn.TabIndex = 53
        Me.gcCshTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcCshTrnView, Me.GridView1})
        '
        'gcCshTrnView
        '
        Me.gcCshTrnView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcCshTrnView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcCshTrnView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcCshTrnView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcTrnCode, Me.gcCPCode, Me.gcIntRate, Me.gcFundCode, Me.gcStockCode, Me.gcTradeDate, Me.gcMaturityDate, Me.gcUnitFaceValue})
        Me.gcCshTrnView.GridControl = Me.gcCshTrn
        Me.gcCshTrnView.IndicatorWidth = 30
        Me.gcCshTrnView.Name = "gcCshTrnView"
        Me.gcCshTrnView.OptionsCustomization.AllowGroup = False
        Me.gcCshTrnView.OptionsPrint.ExpandAllDetails = True
        Me.gcCshTrnView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcCshTrnView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcCshTrnView.OptionsView.ShowGroupPanel = False
        Me.gcCshTrnView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gcTrnCode
        '
        Me.gcTrnCode.Caption = "gcTrnCode"
        Me.gcTrnCode.FieldName = "qEventTrxID"
        Me.gcTrnCode.Name = "gcTrnCode"
        Me.gcTrnCode.OptionsColumn.AllowEdit = False
        Me.gcTrnCode.Visible = True
        Me.gcTrnCode.VisibleIndex = 7
        Me.gcTrnCode.Width = 148
        '
        'gcCPCode
        '
        Me.gcCPCode.Caption = "gcCPCode"
        Me.gcCPCode.FieldName = "qCPCode"
        Me.gcCPCode.Name = "gcCPCode"
        Me.gcCPCode.OptionsColumn.AllowEdit = False
        Me.gcCPCode.Visible = True
        Me.gcCPCode.VisibleIndex = 3
        Me.gcCPCode.Width = 158
        '
        'gcIntRate
        '
        Me.gcIntRate.Caption = "gcIntRate"
        Me.gcIntRate.DisplayFormat.FormatString = "p8"
        Me.gcIntRate.FieldName = "TranYTM"
        Me.gcIntRate.Name = "gcIntRate"
        Me.gcIntRate.OptionsColumn.AllowEdit = False
        Me.gcIntRate.Visible = True
        Me.gcIntRate.VisibleIndex = 6
        Me.gcIntRate.Width = 131
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "gcFundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Tag = ""
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 0
        Me.gcFundCode.Width = 149
        '
        'gcStockCode
        '
        Me.gcStockCode.Caption = "gcStockCode"
        Me.gcStockCode.FieldName = "qStockCode"
        Me.gcStockCode.Name = "gcStockCode"
        Me.gcStockCode.OptionsColumn.AllowEdit = False
        Me.gcStockCode.Visible = True
        Me.gcStockCode.VisibleIndex = 1
        Me.gcStockCode.Width = 163
        '
        'gcTradeDate
        '
        Me.gcTradeDate.Caption = "gcTradeDate"
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.OptionsColumn.AllowEdit = False
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 4
        Me.gcTradeDate.Width = 136
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.Caption = "gcMaturityDate"
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 5
        Me.gcMaturityDate.Width = 132
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.Caption = "gcUnitFaceValue"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "#,#00.00"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gcUnitFaceValue.OptionsColumn.ReadOnly = True
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 2
        Me.gcUnitFaceValue.Width = 201
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.GridControl = Me.gcCshTrn
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 115
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 81
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 72
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 56
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 88
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 60
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 70
        '
        'FormRPCashTranListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 573)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GcCashTrnList)
        Me.Name = "FormRPCashTranListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRPCashTranListing"
        CType(Me.GcCashTrnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCashTrnList.ResumeLayout(False)
        Me.GcCashTrnList.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GcCashTrnList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcCshTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCshTrnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcIntRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
End Class
