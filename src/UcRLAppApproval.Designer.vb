<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRLAppApproval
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
        Me.components = New System.ComponentModel.Container()
        Dim DockingContainer1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.DockingContainer = New DevExpress.XtraBars.Docking2010.Views.Tabbed.DockingContainer()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.gccLoanDetail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.docLoanApproval = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.DocumentGroup1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.DocumentGroup(Me.components)
        Me.Document1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.Document(Me.components)
        Me.dockLoanApproval = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.dpFilter = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.lblMode = New DevExpress.XtraEditors.LabelControl()
        Me.grpAppDate = New DevExpress.XtraEditors.GroupControl()
        Me.lblAppStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAppStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpAppEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAppEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbLoanAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.rgMode = New DevExpress.XtraEditors.RadioGroup()
        Me.lblAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.dpSummary = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.gcLoanAppSum = New DevExpress.XtraGrid.GridControl()
        Me.gvLoanAppSum = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDataCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dpAppList = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.grpAppList = New DevExpress.XtraEditors.GroupControl()
        Me.gcLoanApp = New DevExpress.XtraGrid.GridControl()
        Me.gvLoanApp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccApprove = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnApprove = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gccReject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnReject = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gccEdit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gccLoanAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBorrowerCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBorrowerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAppDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLoanAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLoanPurpose = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatusDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.docLoanApproval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Document1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dockLoanApproval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.dpFilter.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.grpAppDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAppDate.SuspendLayout()
        CType(Me.dtpAppStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAppStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAppEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAppEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpSummary.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.gcLoanAppSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLoanAppSum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dpAppList.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.grpAppList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAppList.SuspendLayout()
        CType(Me.gcLoanApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvLoanApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnApprove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccLoanDetail
        '
        Me.gccLoanDetail.Caption = "gccLoanDetail"
        Me.gccLoanDetail.FieldName = "LoanDetail"
        Me.gccLoanDetail.Name = "gccLoanDetail"
        Me.gccLoanDetail.OptionsColumn.AllowEdit = False
        Me.gccLoanDetail.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccLoanDetail.OptionsColumn.ReadOnly = True
        Me.gccLoanDetail.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "LoanDetail", "Total")})
        Me.gccLoanDetail.Visible = True
        Me.gccLoanDetail.VisibleIndex = 0
        '
        'docLoanApproval
        '
        Me.docLoanApproval.ContainerControl = Me
        Me.docLoanApproval.View = Me.TabbedView1
        Me.docLoanApproval.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'TabbedView1
        '
        Me.TabbedView1.DocumentGroups.AddRange(New DevExpress.XtraBars.Docking2010.Views.Tabbed.DocumentGroup() {Me.DocumentGroup1})
        Me.TabbedView1.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.Document1})
        DockingContainer1.Element = Me.DocumentGroup1
        Me.TabbedView1.RootContainer.Nodes.AddRange(New DevExpress.XtraBars.Docking2010.Views.Tabbed.DockingContainer() {DockingContainer1})
        '
        'DocumentGroup1
        '
        Me.DocumentGroup1.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.Tabbed.Document() {Me.Document1})
        '
        'Document1
        '
        Me.Document1.Caption = "Application List"
        Me.Document1.ControlName = "dpAppList"
        Me.Document1.FloatLocation = New System.Drawing.Point(340, 321)
        Me.Document1.FloatSize = New System.Drawing.Size(200, 200)
        Me.Document1.Properties.AllowClose = DevExpress.Utils.DefaultBoolean.[True]
        Me.Document1.Properties.AllowFloat = DevExpress.Utils.DefaultBoolean.[True]
        Me.Document1.Properties.AllowFloatOnDoubleClick = DevExpress.Utils.DefaultBoolean.[True]
        Me.Document1.Properties.ShowPinButton = DevExpress.Utils.DefaultBoolean.[True]
        '
        'dockLoanApproval
        '
        Me.dockLoanApproval.Form = Me
        Me.dockLoanApproval.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1, Me.dpAppList})
        Me.dockLoanApproval.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.dpFilter)
        Me.panelContainer1.Controls.Add(Me.dpSummary)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer1.ID = New System.Guid("52d85f9f-ab3f-4a3b-a223-f50cee8afe1c")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(307, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(307, 480)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'dpFilter
        '
        Me.dpFilter.Controls.Add(Me.DockPanel1_Container)
        Me.dpFilter.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpFilter.ID = New System.Guid("4439b85a-8f4d-4529-9db7-c096943bd76d")
        Me.dpFilter.Location = New System.Drawing.Point(0, 0)
        Me.dpFilter.Name = "dpFilter"
        Me.dpFilter.OriginalSize = New System.Drawing.Size(200, 200)
        Me.dpFilter.Size = New System.Drawing.Size(307, 267)
        Me.dpFilter.Text = "dpFilter"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.lblMode)
        Me.DockPanel1_Container.Controls.Add(Me.grpAppDate)
        Me.DockPanel1_Container.Controls.Add(Me.btnClear)
        Me.DockPanel1_Container.Controls.Add(Me.cmbLoanAccCode)
        Me.DockPanel1_Container.Controls.Add(Me.rgMode)
        Me.DockPanel1_Container.Controls.Add(Me.lblAccCode)
        Me.DockPanel1_Container.Controls.Add(Me.btnList)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 46)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(300, 217)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'lblMode
        '
        Me.lblMode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblMode.Location = New System.Drawing.Point(28, 13)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(36, 13)
        Me.lblMode.TabIndex = 18
        Me.lblMode.Text = "lblMode"
        '
        'grpAppDate
        '
        Me.grpAppDate.Controls.Add(Me.lblAppStartDate)
        Me.grpAppDate.Controls.Add(Me.dtpAppStartDate)
        Me.grpAppDate.Controls.Add(Me.dtpAppEndDate)
        Me.grpAppDate.Controls.Add(Me.lblAppEndDate)
        Me.grpAppDate.Location = New System.Drawing.Point(10, 41)
        Me.grpAppDate.Name = "grpAppDate"
        Me.grpAppDate.Size = New System.Drawing.Size(279, 77)
        Me.grpAppDate.TabIndex = 13
        Me.grpAppDate.Text = "grpAppDate"
        '
        'lblAppStartDate
        '
        Me.lblAppStartDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAppStartDate.Location = New System.Drawing.Point(18, 29)
        Me.lblAppStartDate.Name = "lblAppStartDate"
        Me.lblAppStartDate.Size = New System.Drawing.Size(76, 13)
        Me.lblAppStartDate.TabIndex = 10
        Me.lblAppStartDate.Text = "lblAppStartDate"
        '
        'dtpAppStartDate
        '
        Me.dtpAppStartDate.EditValue = Nothing
        Me.dtpAppStartDate.Location = New System.Drawing.Point(127, 26)
        Me.dtpAppStartDate.Name = "dtpAppStartDate"
        Me.dtpAppStartDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpAppStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAppStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAppStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAppStartDate.Size = New System.Drawing.Size(129, 20)
        Me.dtpAppStartDate.TabIndex = 3
        '
        'dtpAppEndDate
        '
        Me.dtpAppEndDate.EditValue = Nothing
        Me.dtpAppEndDate.Location = New System.Drawing.Point(127, 52)
        Me.dtpAppEndDate.Name = "dtpAppEndDate"
        Me.dtpAppEndDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpAppEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAppEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAppEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAppEndDate.Size = New System.Drawing.Size(129, 20)
        Me.dtpAppEndDate.TabIndex = 4
        '
        'lblAppEndDate
        '
        Me.lblAppEndDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAppEndDate.Location = New System.Drawing.Point(18, 55)
        Me.lblAppEndDate.Name = "lblAppEndDate"
        Me.lblAppEndDate.Size = New System.Drawing.Size(70, 13)
        Me.lblAppEndDate.TabIndex = 11
        Me.lblAppEndDate.Text = "lblAppEndDate"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Delete
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(181, 169)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(85, 60)
        Me.btnClear.TabIndex = 16
        Me.btnClear.Text = "btnClear"
        '
        'cmbLoanAccCode
        '
        Me.cmbLoanAccCode.Location = New System.Drawing.Point(137, 120)
        Me.cmbLoanAccCode.Name = "cmbLoanAccCode"
        Me.cmbLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLoanAccCode.Properties.DropDownRows = 8
        Me.cmbLoanAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLoanAccCode.Properties.HotTrackItems = False
        Me.cmbLoanAccCode.Properties.NullText = ""
        Me.cmbLoanAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbLoanAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLoanAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLoanAccCode.Size = New System.Drawing.Size(129, 20)
        Me.cmbLoanAccCode.TabIndex = 14
        '
        'rgMode
        '
        Me.rgMode.Location = New System.Drawing.Point(90, 7)
        Me.rgMode.Name = "rgMode"
        Me.rgMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("N", "Approval"), New DevExpress.XtraEditors.Controls.RadioGroupItem("E", "Edit")})
        Me.rgMode.Size = New System.Drawing.Size(199, 28)
        Me.rgMode.TabIndex = 12
        '
        'lblAccCode
        '
        Me.lblAccCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAccCode.Location = New System.Drawing.Point(28, 123)
        Me.lblAccCode.Name = "lblAccCode"
        Me.lblAccCode.Size = New System.Drawing.Size(52, 13)
        Me.lblAccCode.TabIndex = 17
        Me.lblAccCode.Text = "lblAccCode"
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(90, 169)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(85, 60)
        Me.btnList.TabIndex = 15
        Me.btnList.Text = "btnList"
        '
        'dpSummary
        '
        Me.dpSummary.Controls.Add(Me.DockPanel2_Container)
        Me.dpSummary.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dpSummary.ID = New System.Guid("a16687f9-97d5-454e-8bb4-d98dc4b0db57")
        Me.dpSummary.Location = New System.Drawing.Point(0, 267)
        Me.dpSummary.Name = "dpSummary"
        Me.dpSummary.OriginalSize = New System.Drawing.Size(180, 200)
        Me.dpSummary.Size = New System.Drawing.Size(307, 213)
        Me.dpSummary.Text = "dpSummary"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.gcLoanAppSum)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(3, 46)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(300, 164)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'gcLoanAppSum
        '
        Me.gcLoanAppSum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLoanAppSum.Location = New System.Drawing.Point(0, 0)
        Me.gcLoanAppSum.MainView = Me.gvLoanAppSum
        Me.gcLoanAppSum.Name = "gcLoanAppSum"
        Me.gcLoanAppSum.Size = New System.Drawing.Size(300, 164)
        Me.gcLoanAppSum.TabIndex = 10
        Me.gcLoanAppSum.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLoanAppSum})
        '
        'gvLoanAppSum
        '
        Me.gvLoanAppSum.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccLoanDetail, Me.gccCurrency, Me.gccValue, Me.gccDataCount})
        StyleFormatCondition1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Green
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccLoanDetail
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Approved"
        StyleFormatCondition2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseFont = True
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Column = Me.gccLoanDetail
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "Rejected"
        StyleFormatCondition3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        StyleFormatCondition3.Appearance.Options.UseFont = True
        StyleFormatCondition3.Column = Me.gccLoanDetail
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "Pending"
        Me.gvLoanAppSum.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.gvLoanAppSum.GridControl = Me.gcLoanAppSum
        Me.gvLoanAppSum.Name = "gvLoanAppSum"
        Me.gvLoanAppSum.OptionsBehavior.Editable = False
        Me.gvLoanAppSum.OptionsBehavior.ReadOnly = True
        Me.gvLoanAppSum.OptionsCustomization.AllowGroup = False
        Me.gvLoanAppSum.OptionsCustomization.AllowSort = False
        Me.gvLoanAppSum.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvLoanAppSum.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvLoanAppSum.OptionsView.AllowCellMerge = True
        Me.gvLoanAppSum.OptionsView.EnableAppearanceOddRow = True
        Me.gvLoanAppSum.OptionsView.ShowFooter = True
        Me.gvLoanAppSum.OptionsView.ShowGroupPanel = False
        '
        'gccCurrency
        '
        Me.gccCurrency.Caption = "gccCurrency"
        Me.gccCurrency.FieldName = "qCurrencyCode"
        Me.gccCurrency.Name = "gccCurrency"
        Me.gccCurrency.OptionsColumn.AllowEdit = False
        Me.gccCurrency.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCurrency.OptionsColumn.ReadOnly = True
        Me.gccCurrency.Visible = True
        Me.gccCurrency.VisibleIndex = 1
        '
        'gccValue
        '
        Me.gccValue.Caption = "gccValue"
        Me.gccValue.DisplayFormat.FormatString = "n2"
        Me.gccValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccValue.FieldName = "Value"
        Me.gccValue.Name = "gccValue"
        Me.gccValue.OptionsColumn.AllowEdit = False
        Me.gccValue.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccValue.OptionsColumn.ReadOnly = True
        Me.gccValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Value", "{0:n2}")})
        Me.gccValue.Visible = True
        Me.gccValue.VisibleIndex = 2
        '
        'gccDataCount
        '
        Me.gccDataCount.Caption = "gccDataCount"
        Me.gccDataCount.FieldName = "DataCount"
        Me.gccDataCount.Name = "gccDataCount"
        Me.gccDataCount.OptionsColumn.AllowEdit = False
        Me.gccDataCount.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccDataCount.OptionsColumn.ReadOnly = True
        Me.gccDataCount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.gccDataCount.Visible = True
        Me.gccDataCount.VisibleIndex = 3
        '
        'dpAppList
        '
        Me.dpAppList.Controls.Add(Me.DockPanel3_Container)
        Me.dpAppList.Dock = DevExpress.XtraBars.Docking.DockingStyle.Float
        Me.dpAppList.DockedAsTabbedDocument = True
        Me.dpAppList.FloatLocation = New System.Drawing.Point(340, 321)
        Me.dpAppList.ID = New System.Guid("104f67a3-03c6-4a39-8e87-ffe25840d934")
        Me.dpAppList.Location = New System.Drawing.Point(0, 0)
        Me.dpAppList.Name = "dpAppList"
        Me.dpAppList.OriginalSize = New System.Drawing.Size(300, 300)
        Me.dpAppList.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.dpAppList.SavedIndex = 1
        Me.dpAppList.Size = New System.Drawing.Size(390, 448)
        Me.dpAppList.Text = "Application List"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.grpAppList)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(390, 448)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'grpAppList
        '
        Me.grpAppList.Appearance.BackColor = System.Drawing.Color.White
        Me.grpAppList.Appearance.Options.UseBackColor = True
        Me.grpAppList.Controls.Add(Me.gcLoanApp)
        Me.grpAppList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAppList.Location = New System.Drawing.Point(0, 0)
        Me.grpAppList.LookAndFeel.SkinName = "Office 2019 White"
        Me.grpAppList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grpAppList.Name = "grpAppList"
        Me.grpAppList.Size = New System.Drawing.Size(390, 448)
        Me.grpAppList.TabIndex = 9
        Me.grpAppList.Text = "grpAppList"
        '
        'gcLoanApp
        '
        Me.gcLoanApp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLoanApp.Location = New System.Drawing.Point(2, 23)
        Me.gcLoanApp.MainView = Me.gvLoanApp
        Me.gcLoanApp.Name = "gcLoanApp"
        Me.gcLoanApp.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnApprove, Me.btnReject, Me.btnEdit})
        Me.gcLoanApp.Size = New System.Drawing.Size(386, 423)
        Me.gcLoanApp.TabIndex = 6
        Me.gcLoanApp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvLoanApp})
        '
        'gvLoanApp
        '
        Me.gvLoanApp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccApprove, Me.gccReject, Me.gccEdit, Me.gccLoanAccCode, Me.gccBorrowerCode, Me.gccBorrowerName, Me.gccAppDate, Me.gccStatus, Me.gccCurrencyCode, Me.gccLoanAmt, Me.gccLoanPurpose, Me.gccStatusDesc})
        Me.gvLoanApp.GridControl = Me.gcLoanApp
        Me.gvLoanApp.Name = "gvLoanApp"
        Me.gvLoanApp.OptionsCustomization.AllowGroup = False
        Me.gvLoanApp.OptionsView.ColumnAutoWidth = False
        Me.gvLoanApp.OptionsView.ShowGroupPanel = False
        '
        'gccApprove
        '
        Me.gccApprove.Caption = "gccApprove"
        Me.gccApprove.ColumnEdit = Me.btnApprove
        Me.gccApprove.FieldName = "Approve"
        Me.gccApprove.Name = "gccApprove"
        Me.gccApprove.Visible = True
        Me.gccApprove.VisibleIndex = 0
        '
        'btnApprove
        '
        Me.btnApprove.AutoHeight = False
        Me.btnApprove.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Approve", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnApprove.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gccReject
        '
        Me.gccReject.Caption = "gccReject"
        Me.gccReject.ColumnEdit = Me.btnReject
        Me.gccReject.FieldName = "Reject"
        Me.gccReject.Name = "gccReject"
        Me.gccReject.Visible = True
        Me.gccReject.VisibleIndex = 1
        '
        'btnReject
        '
        Me.btnReject.AutoHeight = False
        Me.btnReject.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Reject", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnReject.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnReject.Name = "btnReject"
        Me.btnReject.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gccEdit
        '
        Me.gccEdit.Caption = "gccEdit"
        Me.gccEdit.ColumnEdit = Me.btnEdit
        Me.gccEdit.FieldName = "Edit"
        Me.gccEdit.Name = "gccEdit"
        Me.gccEdit.Visible = True
        Me.gccEdit.VisibleIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.AutoHeight = False
        Me.btnEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Edit", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.btnEdit.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gccLoanAccCode
        '
        Me.gccLoanAccCode.Caption = "gccLoanAccCode"
        Me.gccLoanAccCode.FieldName = "qLoanAccCode"
        Me.gccLoanAccCode.Name = "gccLoanAccCode"
        Me.gccLoanAccCode.OptionsColumn.AllowEdit = False
        Me.gccLoanAccCode.OptionsColumn.ReadOnly = True
        Me.gccLoanAccCode.Visible = True
        Me.gccLoanAccCode.VisibleIndex = 3
        '
        'gccBorrowerCode
        '
        Me.gccBorrowerCode.Caption = "gccBorrowerCode"
        Me.gccBorrowerCode.FieldName = "qBorrowerCode"
        Me.gccBorrowerCode.Name = "gccBorrowerCode"
        Me.gccBorrowerCode.OptionsColumn.AllowEdit = False
        Me.gccBorrowerCode.OptionsColumn.ReadOnly = True
        Me.gccBorrowerCode.Visible = True
        Me.gccBorrowerCode.VisibleIndex = 4
        '
        'gccBorrowerName
        '
        Me.gccBorrowerName.Caption = "gccBorrowerName"
        Me.gccBorrowerName.FieldName = "BorrowerName"
        Me.gccBorrowerName.Name = "gccBorrowerName"
        Me.gccBorrowerName.OptionsColumn.AllowEdit = False
        Me.gccBorrowerName.OptionsColumn.ReadOnly = True
        Me.gccBorrowerName.Visible = True
        Me.gccBorrowerName.VisibleIndex = 5
        '
        'gccAppDate
        '
        Me.gccAppDate.Caption = "gccAppDate"
        Me.gccAppDate.FieldName = "AppDate"
        Me.gccAppDate.Name = "gccAppDate"
        Me.gccAppDate.OptionsColumn.AllowEdit = False
        Me.gccAppDate.OptionsColumn.ReadOnly = True
        Me.gccAppDate.Visible = True
        Me.gccAppDate.VisibleIndex = 6
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.OptionsColumn.ReadOnly = True
        '
        'gccCurrencyCode
        '
        Me.gccCurrencyCode.Caption = "gccCurrencyCode"
        Me.gccCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.OptionsColumn.AllowEdit = False
        Me.gccCurrencyCode.OptionsColumn.ReadOnly = True
        Me.gccCurrencyCode.Visible = True
        Me.gccCurrencyCode.VisibleIndex = 7
        '
        'gccLoanAmt
        '
        Me.gccLoanAmt.Caption = "gccLoanAmt"
        Me.gccLoanAmt.DisplayFormat.FormatString = "n2"
        Me.gccLoanAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLoanAmt.FieldName = "LoanAmount"
        Me.gccLoanAmt.Name = "gccLoanAmt"
        Me.gccLoanAmt.OptionsColumn.AllowEdit = False
        Me.gccLoanAmt.OptionsColumn.ReadOnly = True
        Me.gccLoanAmt.Visible = True
        Me.gccLoanAmt.VisibleIndex = 8
        '
        'gccLoanPurpose
        '
        Me.gccLoanPurpose.Caption = "gccLoanPurpose"
        Me.gccLoanPurpose.FieldName = "LoanPurpose"
        Me.gccLoanPurpose.Name = "gccLoanPurpose"
        Me.gccLoanPurpose.OptionsColumn.AllowEdit = False
        Me.gccLoanPurpose.OptionsColumn.ReadOnly = True
        Me.gccLoanPurpose.Visible = True
        Me.gccLoanPurpose.VisibleIndex = 9
        '
        'gccStatusDesc
        '
        Me.gccStatusDesc.Caption = "gccStatusDesc"
        Me.gccStatusDesc.FieldName = "StatusDesc"
        Me.gccStatusDesc.Name = "gccStatusDesc"
        Me.gccStatusDesc.OptionsColumn.AllowEdit = False
        Me.gccStatusDesc.OptionsColumn.ReadOnly = True
        Me.gccStatusDesc.Visible = True
        Me.gccStatusDesc.VisibleIndex = 10
        '
        'UcRLAppApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelContainer1)
        Me.Name = "UcRLAppApproval"
        Me.Size = New System.Drawing.Size(703, 480)
        CType(Me.docLoanApproval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Document1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dockLoanApproval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.dpFilter.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.DockPanel1_Container.PerformLayout()
        CType(Me.grpAppDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAppDate.ResumeLayout(False)
        Me.grpAppDate.PerformLayout()
        CType(Me.dtpAppStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAppStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAppEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAppEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpSummary.ResumeLayout(False)
        Me.DockPanel2_Container.ResumeLayout(False)
        CType(Me.gcLoanAppSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLoanAppSum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dpAppList.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        CType(Me.grpAppList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAppList.ResumeLayout(False)
        CType(Me.gcLoanApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvLoanApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnApprove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents docLoanApproval As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents dpFilter As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpSummary As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents DocumentGroup1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.DocumentGroup
    Friend WithEvents Document1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.Document
    Friend WithEvents dockLoanApproval As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents dpAppList As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel3_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpAppDate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblAppStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAppStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpAppEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAppEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbLoanAccCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents rgMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcLoanAppSum As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvLoanAppSum As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccLoanDetail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDataCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpAppList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcLoanApp As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvLoanApp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccApprove As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnApprove As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gccReject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnReject As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gccEdit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gccLoanAccCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBorrowerCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBorrowerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAppDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLoanAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLoanPurpose As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatusDesc As DevExpress.XtraGrid.Columns.GridColumn
End Class
