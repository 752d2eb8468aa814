<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPCashReservationListing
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPCashReservationListing))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GcCashReservation = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtReserveDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblReserveDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.gcCshTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcCshTrnView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReserveDateStart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReserveDateTill = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcReserveID = New DevExpress.XtraGrid.Columns.GridColumn()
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
        CType(Me.GcCashReservation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCashReservation.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReserveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtReserveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcCashReservation
        '
        Me.GcCashReservation.Controls.Add(Me.PanelControl4)
        Me.GcCashReservation.Controls.Add(Me.cmbFundCode)
        Me.GcCashReservation.Controls.Add(Me.dtReserveDate)
        Me.GcCashReservation.Controls.Add(Me.lblReserveDate)
        Me.GcCashReservation.Controls.Add(Me.lblFund)
        Me.GcCashReservation.Dock = System.Windows.Forms.DockStyle.Top
        Me.GcCashReservation.Location = New System.Drawing.Point(0, 0)
        Me.GcCashReservation.Name = "GcCashReservation"
        Me.GcCashReservation.Size = New System.Drawing.Size(871, 85)
        Me.GcCashReservation.TabIndex = 75
        Me.GcCashReservation.Text = "GcCashReservation"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnList)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(770, 23)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(99, 60)
        Me.PanelControl4.TabIndex = 66
        '
        'btnList
        '
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Fendaren_Browse
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(10, 0)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(89, 60)
        Me.btnList.TabIndex = 66
        Me.btnList.Text = "btnList"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(146, 58)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 300
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 60
        '
        'dtReserveDate
        '
        Me.dtReserveDate.EditValue = Nothing
        Me.dtReserveDate.Location = New System.Drawing.Point(146, 32)
        Me.dtReserveDate.Name = "dtReserveDate"
        Me.dtReserveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtReserveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtReserveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtReserveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtReserveDate.Size = New System.Drawing.Size(150, 20)
        Me.dtReserveDate.TabIndex = 61
        '
        'lblReserveDate
        '
        Me.lblReserveDate.Location = New System.Drawing.Point(11, 35)
        Me.lblReserveDate.Name = "lblReserveDate"
        Me.lblReserveDate.Size = New System.Drawing.Size(73, 13)
        Me.lblReserveDate.TabIndex = 62
        Me.lblReserveDate.Text = "lblReserveDate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(11, 61)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 59
        Me.lblFund.Text = "lblFund"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(414, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(89, 56)
        ToolTipTitleItem2.Text = "Cancel "
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to cancel selection and exit form."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnCancel.SuperTip = SuperToolTip2
        Me.btnCancel.TabIndex = 74
        Me.btnCancel.Text = "Cancel"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnDelete)
        Me.PanelControl2.Controls.Add(Me.btnEdit)
        Me.PanelControl2.Controls.Add(Me.btnCancel)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(366, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(503, 56)
        Me.PanelControl2.TabIndex = 73
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDelete.Location = New System.Drawing.Point(236, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(89, 56)
        ToolTipTitleItem3.Text = "Delete Transaction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to delete this selected transaction."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnDelete.SuperTip = SuperToolTip3
        Me.btnDelete.TabIndex = 75
        Me.btnDelete.Text = "Delete Tran"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnEdit.Location = New System.Drawing.Point(325, 0)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(89, 56)
        ToolTipTitleItem4.Text = "Edit Transaction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to edit this selected transaction."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnEdit.SuperTip = SuperToolTip4
        Me.btnEdit.TabIndex = 73
        Me.btnEdit.Text = "Edit Tran"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 513)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(871, 60)
        Me.PanelControl1.TabIndex = 76
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.gcCshTrn)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 85)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(871, 428)
        Me.PanelControl3.TabIndex = 77
        '
        'gcCshTrn
        '
        Me.gcCshTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCshTrn.Location = New System.Drawing.Point(2, 2)
        Me.gcCshTrn.MainView = Me.gcCshTrnView
        Me.gcCshTrn.Name = "gcCshTrn"
        Me.gcCshTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.RepositoryItemCheckEdit1})
        Me.gcCshTrn.Size = New System.Drawing.Size(867, 424)
        Me.gcCshTrn.TabIndex = 75
        Me.gcCshTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcCshTrnView, Me.GridView1})
        '
        'gcCshTrnView
        '
        Me.gcCshTrnView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcCshTrnView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcCshTrnView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcCshTrnView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSelect, Me.gcFundCode, Me.gcRemarks, Me.gcReserveDateStart, Me.gcReserveDateTill, Me.gcAmount, Me.gcReserveID})
        Me.gcCshTrnView.DetailHeight = 284
        Me.gcCshTrnView.GridControl = Me.gcCshTrn
        Me.gcCshTrnView.IndicatorWidth = 26
        Me.gcCshTrnView.Name = "gcCshTrnView"
        Me.gcCshTrnView.OptionsCustomization.AllowGroup = False
        Me.gcCshTrnView.OptionsPrint.ExpandAllDetails = True
        Me.gcCshTrnView.OptionsView.ColumnAutoWidth = False
        Me.gcCshTrnView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcCshTrnView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcCshTrnView.OptionsView.ShowGroupPanel = False
        Me.gcCshTrnView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gcSelect
        '
        Me.gcSelect.Caption = "Select"
        Me.gcSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcSelect.FieldName = "Select"
        Me.gcSelect.Name = "gcSelect"
        Me.gcSelect.Visible = True
        Me.gcSelect.VisibleIndex = 0
        Me.gcSelect.Width = 64
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "gcFundCode"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 17
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.OptionsColumn.AllowEdit = False
        Me.gcFundCode.Tag = ""
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 1
        Me.gcFundCode.Width = 99
        '
        'gcRemarks
        '
        Me.gcRemarks.Caption = "gcRemarks"
        Me.gcRemarks.FieldName = "Remarks"
        Me.gcRemarks.MinWidth = 17
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.OptionsColumn.AllowEdit = False
        Me.gcRemarks.Visible = True
        Me.gcRemarks.VisibleIndex = 5
        Me.gcRemarks.Width = 237
        '
        'gcReserveDateStart
        '
        Me.gcReserveDateStart.Caption = "gcReserveDateStart"
        Me.gcReserveDateStart.FieldName = "ReserveDate"
        Me.gcReserveDateStart.MinWidth = 17
        Me.gcReserveDateStart.Name = "gcReserveDateStart"
        Me.gcReserveDateStart.OptionsColumn.AllowEdit = False
        Me.gcReserveDateStart.Visible = True
        Me.gcReserveDateStart.VisibleIndex = 3
        Me.gcReserveDateStart.Width = 93
        '
        'gcReserveDateTill
        '
        Me.gcReserveDateTill.Caption = "gcReserveDateTill"
        Me.gcReserveDateTill.FieldName = "ReserveDateTill"
        Me.gcReserveDateTill.MinWidth = 17
        Me.gcReserveDateTill.Name = "gcReserveDateTill"
        Me.gcReserveDateTill.OptionsColumn.AllowEdit = False
        Me.gcReserveDateTill.Visible = True
        Me.gcReserveDateTill.VisibleIndex = 4
        Me.gcReserveDateTill.Width = 97
        '
        'gcAmount
        '
        Me.gcAmount.Caption = "gcAmount"
        Me.gcAmount.DisplayFormat.FormatString = "#,#00.00"
        Me.gcAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcAmount.FieldName = "Amount"
        Me.gcAmount.MinWidth = 17
        Me.gcAmount.Name = "gcAmount"
        Me.gcAmount.OptionsColumn.AllowEdit = False
        Me.gcAmount.OptionsColumn.ReadOnly = True
        Me.gcAmount.Visible = True
        Me.gcAmount.VisibleIndex = 2
        Me.gcAmount.Width = 73
        '
        'gcReserveID
        '
        Me.gcReserveID.Caption = "gcReserveID"
        Me.gcReserveID.FieldName = "qReserveID"
        Me.gcReserveID.MinWidth = 17
        Me.gcReserveID.Name = "gcReserveID"
        Me.gcReserveID.OptionsColumn.ReadOnly = True
        Me.gcReserveID.Visible = True
        Me.gcReserveID.VisibleIndex = 6
        Me.gcReserveID.Width = 100
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(197, 65)
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.DetailHeight = 284
        Me.GridView1.GridControl = Me.gcCshTrn
        Me.GridView1.IndicatorWidth = 26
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
        Me.GridColumn1.MinWidth = 17
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 99
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.MinWidth = 17
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 64
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.MinWidth = 17
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 69
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.MinWidth = 17
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 62
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.MinWidth = 17
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 48
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.MinWidth = 17
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.MinWidth = 17
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 51
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.MinWidth = 17
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 60
        '
        'FormRPCashReservationListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.GcCashReservation)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormRPCashReservationListing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRPCashReservationListing"
        CType(Me.GcCashReservation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCashReservation.ResumeLayout(False)
        Me.GcCashReservation.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReserveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtReserveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.gcCshTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCshTrnView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcCashReservation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtReserveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblReserveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcCshTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcCshTrnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReserveDateStart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcReserveDateTill As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAmount As DevExpress.XtraGrid.Columns.GridColumn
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
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcReserveID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
End Class
