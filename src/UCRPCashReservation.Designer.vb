<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPCashReservation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPCashReservation))
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExcelUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.lblKeyinFundNDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GcCashReservationHeader = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCshTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcCshTrnView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReserveDateStart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReserveDateTill = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReserveID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.lblAmtIndicator = New DevExpress.XtraEditors.LabelControl()
        Me.txtTrnID = New DevExpress.XtraEditors.TextEdit()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.cmbSettCur = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.rtbRemarks = New System.Windows.Forms.RichTextBox()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.dtReserveEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblReserveDateEnd = New DevExpress.XtraEditors.LabelControl()
        Me.dtReserveStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblReserveDateStart = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmountReserve = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GcCashReservationHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCashReservationHeader.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReserveEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReserveEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReserveStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReserveStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnExcelUpload)
        Me.PanelControl1.Controls.Add(Me.lblKeyinFundNDate)
        Me.PanelControl1.Controls.Add(Me.btnList)
        Me.PanelControl1.Controls.Add(Me.btnNew)
        Me.PanelControl1.Controls.Add(Me.btnEdit)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1370, 74)
        Me.PanelControl1.TabIndex = 0
        '
        'btnExcelUpload
        '
        Me.btnExcelUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcelUpload.ImageOptions.Image = CType(resources.GetObject("btnExcelUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcelUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcelUpload.Location = New System.Drawing.Point(958, 2)
        Me.btnExcelUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExcelUpload.Name = "btnExcelUpload"
        Me.btnExcelUpload.Size = New System.Drawing.Size(98, 70)
        Me.btnExcelUpload.TabIndex = 9
        Me.btnExcelUpload.Text = "btnExcelUpload"
        '
        'lblKeyinFundNDate
        '
        Me.lblKeyinFundNDate.Location = New System.Drawing.Point(113, 33)
        Me.lblKeyinFundNDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblKeyinFundNDate.Name = "lblKeyinFundNDate"
        Me.lblKeyinFundNDate.Size = New System.Drawing.Size(105, 16)
        Me.lblKeyinFundNDate.TabIndex = 116
        Me.lblKeyinFundNDate.Text = "lblKeyinFundNDate"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(2, 2)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(104, 70)
        ToolTipTitleItem40.Text = "New Cash Reservation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Click To Start New Cash Reservation, clear all data field. "
        SuperToolTip20.Items.Add(ToolTipTitleItem40)
        SuperToolTip20.Items.Add(ToolTipItem40)
        Me.btnList.SuperTip = SuperToolTip20
        Me.btnList.TabIndex = 9
        Me.btnList.Text = "btnList"
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.ImageOptions.Image = My.Resources.Resources.Fendaren_New
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNew.Location = New System.Drawing.Point(1056, 2)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(104, 70)
        ToolTipTitleItem41.Text = "New Cash Reservation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Click To Start New Cash Reservation, clear all data field. "
        SuperToolTip21.Items.Add(ToolTipTitleItem41)
        SuperToolTip21.Items.Add(ToolTipItem41)
        Me.btnNew.SuperTip = SuperToolTip21
        Me.btnNew.TabIndex = 6
        Me.btnNew.Text = "btnNew"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(1160, 2)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(104, 70)
        ToolTipTitleItem42.Text = "Edit Cash Reservation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Click To display edit list."
        SuperToolTip22.Items.Add(ToolTipTitleItem42)
        SuperToolTip22.Items.Add(ToolTipItem42)
        Me.btnEdit.SuperTip = SuperToolTip22
        Me.btnEdit.TabIndex = 7
        Me.btnEdit.Text = "btnEdit"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(1264, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 70)
        ToolTipTitleItem43.Text = "Save Reservation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Click To Save Cash Reservation."
        SuperToolTip23.Items.Add(ToolTipTitleItem43)
        SuperToolTip23.Items.Add(ToolTipItem43)
        Me.btnSave.SuperTip = SuperToolTip23
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "btnSave"
        '
        'GcCashReservationHeader
        '
        Me.GcCashReservationHeader.Controls.Add(Me.PanelControl2)
        Me.GcCashReservationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCashReservationHeader.Location = New System.Drawing.Point(0, 0)
        Me.GcCashReservationHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GcCashReservationHeader.Name = "GcCashReservationHeader"
        Me.GcCashReservationHeader.Size = New System.Drawing.Size(1382, 759)
        Me.GcCashReservationHeader.TabIndex = 1
        Me.GcCashReservationHeader.Text = "GcCashReservationHeader"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl4)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 25)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1378, 732)
        Me.PanelControl2.TabIndex = 93
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.gcCshTrn)
        Me.PanelControl4.Controls.Add(Me.PanelControl1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(2, 225)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1374, 505)
        Me.PanelControl4.TabIndex = 109
        '
        'gcCshTrn
        '
        Me.gcCshTrn.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcCshTrn.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'gcCshTrn.EmbeddedNavigator
        '
        Me.gcCshTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCshTrn.Location = New System.Drawing.Point(2, 76)
        Me.gcCshTrn.MainView = Me.gcCshTrnView
        Me.gcCshTrn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCshTrn.Name = "gcCshTrn"
        Me.gcCshTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcCshTrn.Size = New System.Drawing.Size(1370, 427)
        Me.gcCshTrn.TabIndex = 76
        Me.gcCshTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcCshTrnView, Me.GridView1})
        '
        'gcCshTrnView
        '
        Me.gcCshTrnView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcCshTrnView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcCshTrnView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcCshTrnView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcFundCode, Me.gcReserveDateStart, Me.gcReserveDateTill, Me.gcAmount, Me.gcCurrencyCode, Me.gcReserveID, Me.gcRemarks})
        Me.gcCshTrnView.GridControl = Me.gcCshTrn
        Me.gcCshTrnView.GroupCount = 1
        Me.gcCshTrnView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Me.gcAmount, "{0:N2}")})
        Me.gcCshTrnView.IndicatorWidth = 30
        Me.gcCshTrnView.Name = "gcCshTrnView"
        Me.gcCshTrnView.OptionsBehavior.AutoExpandAllGroups = True
        Me.gcCshTrnView.OptionsPrint.ExpandAllDetails = True
        Me.gcCshTrnView.OptionsView.ColumnAutoWidth = False
        Me.gcCshTrnView.OptionsView.HeaderFilterButtonShowMode = CType(1, DevExpress.XtraEditors.Controls.FilterButtonShowMode)
        Me.gcCshTrnView.OptionsView.ShowButtonMode = CType(2, DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum)
        Me.gcCshTrnView.OptionsView.ShowFooter = True
        Me.gcCshTrnView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcReserveDateStart, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gcCshTrnView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "gcFundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcFundCode.Tag = ""
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 0
        Me.gcFundCode.Width = 116
        '
        'gcReserveDateStart
        '
        Me.gcReserveDateStart.Caption = "gcReserveDateStart"
        Me.gcReserveDateStart.FieldName = "ReserveDate"
        Me.gcReserveDateStart.Name = "gcReserveDateStart"
        Me.gcReserveDateStart.OptionsColumn.AllowEdit = False
        Me.gcReserveDateStart.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcReserveDateStart.Visible = True
        Me.gcReserveDateStart.VisibleIndex = 1
        Me.gcReserveDateStart.Width = 120
        '
        'gcReserveDateTill
        '
        Me.gcReserveDateTill.Caption = "gcReserveDateTill"
        Me.gcReserveDateTill.FieldName = "ReserveDateTill"
        Me.gcReserveDateTill.Name = "gcReserveDateTill"
        Me.gcReserveDateTill.OptionsColumn.AllowEdit = False
        Me.gcReserveDateTill.Visible = True
        Me.gcReserveDateTill.VisibleIndex = 1
        Me.gcReserveDateTill.Width = 120
        '
        'gcAmount
        '
        Me.gcAmount.Caption = "gcAmount"
        Me.gcAmount.DisplayFormat.FormatString = "#,#00.00"
        Me.gcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcAmount.FieldName = "Amount"
        Me.gcAmount.Name = "gcAmount"
        Me.gcAmount.OptionsColumn.AllowEdit = False
        Me.gcAmount.OptionsColumn.ReadOnly = True
        Me.gcAmount.Visible = True
        Me.gcAmount.VisibleIndex = 2
        Me.gcAmount.Width = 120
        '
        'gcCurrencyCode
        '
        Me.gcCurrencyCode.Caption = "gcCurrencyCode"
        Me.gcCurrencyCode.FieldName = "qCurrencyCode"
        Me.gcCurrencyCode.Name = "gcCurrencyCode"
        Me.gcCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gcCurrencyCode.Visible = True
        Me.gcCurrencyCode.VisibleIndex = 3
        Me.gcCurrencyCode.Width = 120
        '
        'gcReserveID
        '
        Me.gcReserveID.Caption = "gcReserveID"
        Me.gcReserveID.FieldName = "qReserveID"
        Me.gcReserveID.Name = "gcReserveID"
        Me.gcReserveID.OptionsColumn.ReadOnly = True
        Me.gcReserveID.Visible = True
        Me.gcReserveID.VisibleIndex = 5
        Me.gcReserveID.Width = 117
        '
        'gcRemarks
        '
        Me.gcRemarks.Caption = "gcRemarks"
        Me.gcRemarks.FieldName = "Remarks"
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.OptionsColumn.AllowEdit = False
        Me.gcRemarks.Visible = True
        Me.gcRemarks.VisibleIndex = 4
        Me.gcRemarks.Width = 500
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
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = CType(1, DevExpress.XtraEditors.Controls.FilterButtonShowMode)
        Me.GridView1.OptionsView.ShowButtonMode = CType(2, DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum)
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
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblAmtIndicator)
        Me.PanelControl3.Controls.Add(Me.txtTrnID)
        Me.PanelControl3.Controls.Add(Me.picBuySell)
        Me.PanelControl3.Controls.Add(Me.cmbSettCur)
        Me.PanelControl3.Controls.Add(Me.cmbFundCode)
        Me.PanelControl3.Controls.Add(Me.rtbRemarks)
        Me.PanelControl3.Controls.Add(Me.lblRemarks)
        Me.PanelControl3.Controls.Add(Me.lblCurrency)
        Me.PanelControl3.Controls.Add(Me.dtReserveEndDate)
        Me.PanelControl3.Controls.Add(Me.lblReserveDateEnd)
        Me.PanelControl3.Controls.Add(Me.dtReserveStartDate)
        Me.PanelControl3.Controls.Add(Me.lblReserveDateStart)
        Me.PanelControl3.Controls.Add(Me.lblAmountReserve)
        Me.PanelControl3.Controls.Add(Me.txtAmount)
        Me.PanelControl3.Controls.Add(Me.lblFundCode)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1374, 223)
        Me.PanelControl3.TabIndex = 94
        '
        'lblAmtIndicator
        '
        Me.lblAmtIndicator.Location = New System.Drawing.Point(483, 109)
        Me.lblAmtIndicator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAmtIndicator.Name = "lblAmtIndicator"
        Me.lblAmtIndicator.Size = New System.Drawing.Size(86, 16)
        Me.lblAmtIndicator.TabIndex = 123
        Me.lblAmtIndicator.Text = "lblAmtIndicator"
        '
        'txtTrnID
        '
        Me.txtTrnID.Enabled = False
        Me.txtTrnID.Location = New System.Drawing.Point(482, 9)
        Me.txtTrnID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTrnID.Name = "txtTrnID"
        Me.txtTrnID.Properties.ReadOnly = True
        Me.txtTrnID.Size = New System.Drawing.Size(161, 22)
        ToolTipTitleItem44.Text = "EDIT"
        ToolTipItem44.LeftIndent = 6
        ToolTipItem44.Text = "To display Reservation ID during EDIT process."
        SuperToolTip24.Items.Add(ToolTipTitleItem44)
        SuperToolTip24.Items.Add(ToolTipItem44)
        Me.txtTrnID.SuperTip = SuperToolTip24
        Me.txtTrnID.TabIndex = 122
        '
        'picBuySell
        '
        Me.picBuySell.BackColor = System.Drawing.Color.White
        Me.picBuySell.Image = CType(resources.GetObject("picBuySell.Image"), System.Drawing.Image)
        Me.picBuySell.Location = New System.Drawing.Point(44, 14)
        Me.picBuySell.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(87, 98)
        Me.picBuySell.TabIndex = 121
        Me.picBuySell.TabStop = False
        '
        'cmbSettCur
        '
        Me.cmbSettCur.Location = New System.Drawing.Point(301, 133)
        Me.cmbSettCur.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSettCur.Name = "cmbSettCur"
        Me.cmbSettCur.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCur.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem45.Text = "Settlement Currency"
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Click to view Settlement Currency."
        SuperToolTip25.Items.Add(ToolTipTitleItem45)
        SuperToolTip25.Items.Add(ToolTipItem45)
        Me.cmbSettCur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip25, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSettCur.Properties.DropDownRows = 8
        Me.cmbSettCur.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettCur.Properties.HotTrackItems = False
        Me.cmbSettCur.Properties.NullText = ""
        Me.cmbSettCur.Properties.PopupWidth = 350
        Me.cmbSettCur.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        Me.cmbSettCur.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSettCur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCur.Size = New System.Drawing.Size(175, 22)
        Me.cmbSettCur.TabIndex = 113
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(301, 9)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem46.Text = "Fund Code"
        ToolTipItem46.LeftIndent = 6
        ToolTipItem46.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip26.Items.Add(ToolTipTitleItem46)
        SuperToolTip26.Items.Add(ToolTipItem46)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip26, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = CType(0, DevExpress.XtraEditors.Controls.SearchMode)
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 109
        '
        'rtbRemarks
        '
        Me.rtbRemarks.Location = New System.Drawing.Point(301, 165)
        Me.rtbRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rtbRemarks.Name = "rtbRemarks"
        Me.rtbRemarks.Size = New System.Drawing.Size(313, 50)
        Me.rtbRemarks.TabIndex = 114
        Me.rtbRemarks.Text = ""
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(164, 168)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(63, 16)
        Me.lblRemarks.TabIndex = 120
        Me.lblRemarks.Text = "lblRemarks"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(164, 136)
        Me.lblCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(64, 16)
        Me.lblCurrency.TabIndex = 119
        Me.lblCurrency.Text = "lblCurrency"
        '
        'dtReserveEndDate
        '
        Me.dtReserveEndDate.AllowDrop = True
        Me.dtReserveEndDate.EditValue = Nothing
        Me.dtReserveEndDate.Location = New System.Drawing.Point(301, 69)
        Me.dtReserveEndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtReserveEndDate.Name = "dtReserveEndDate"
        Me.dtReserveEndDate.Properties.AllowFocused = False
        Me.dtReserveEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtReserveEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtReserveEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtReserveEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtReserveEndDate.Size = New System.Drawing.Size(175, 22)
        Me.dtReserveEndDate.TabIndex = 111
        '
        'lblReserveDateEnd
        '
        Me.lblReserveDateEnd.Location = New System.Drawing.Point(162, 72)
        Me.lblReserveDateEnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblReserveDateEnd.Name = "lblReserveDateEnd"
        Me.lblReserveDateEnd.Size = New System.Drawing.Size(106, 16)
        Me.lblReserveDateEnd.TabIndex = 118
        Me.lblReserveDateEnd.Text = "lblReserveDateEnd"
        '
        'dtReserveStartDate
        '
        Me.dtReserveStartDate.EditValue = Nothing
        Me.dtReserveStartDate.Location = New System.Drawing.Point(301, 39)
        Me.dtReserveStartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtReserveStartDate.Name = "dtReserveStartDate"
        Me.dtReserveStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtReserveStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtReserveStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtReserveStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtReserveStartDate.Size = New System.Drawing.Size(175, 22)
        Me.dtReserveStartDate.TabIndex = 110
        '
        'lblReserveDateStart
        '
        Me.lblReserveDateStart.Location = New System.Drawing.Point(162, 42)
        Me.lblReserveDateStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblReserveDateStart.Name = "lblReserveDateStart"
        Me.lblReserveDateStart.Size = New System.Drawing.Size(113, 16)
        Me.lblReserveDateStart.TabIndex = 117
        Me.lblReserveDateStart.Text = "lblReserveDateStart"
        '
        'lblAmountReserve
        '
        Me.lblAmountReserve.Location = New System.Drawing.Point(162, 104)
        Me.lblAmountReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAmountReserve.Name = "lblAmountReserve"
        Me.lblAmountReserve.Size = New System.Drawing.Size(103, 16)
        Me.lblAmountReserve.TabIndex = 116
        Me.lblAmountReserve.Text = "lblAmountReserve"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(301, 101)
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmount.Properties.Mask.EditMask = "n2"
        Me.txtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAmount.Size = New System.Drawing.Size(175, 22)
        Me.txtAmount.TabIndex = 112
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(164, 12)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 115
        Me.lblFundCode.Text = "lblFundCode"
        '
        'UCRPCashReservation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcCashReservationHeader)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRPCashReservation"
        Me.Size = New System.Drawing.Size(1382, 759)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GcCashReservationHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCashReservationHeader.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReserveEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReserveEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReserveStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReserveStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcCashReservationHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTrnID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents picBuySell As PictureBox
    Friend WithEvents cmbSettCur As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents rtbRemarks As RichTextBox
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtReserveEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblReserveDateEnd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtReserveStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblReserveDateStart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmountReserve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCshTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCshTrnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReserveDateStart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReserveDateTill As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReserveID As DevExpress.XtraGrid.Columns.GridColumn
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
    Friend WithEvents lblKeyinFundNDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblAmtIndicator As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExcelUpload As DevExpress.XtraEditors.SimpleButton
End Class
