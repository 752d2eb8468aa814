<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPOmgeoAdapter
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPOmgeoAdapter))
        Me.GrpOmgeoOptions = New DevExpress.XtraEditors.GroupControl()
        Me.cmbStockCycle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStockCycle = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSend = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearchTrades = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.RgTradeType = New DevExpress.XtraEditors.RadioGroup()
        Me.XtraTabStatus = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageStatus = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlStatus = New DevExpress.XtraGrid.GridControl()
        Me.GVStatus = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPageTrade = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlTrades = New DevExpress.XtraGrid.GridControl()
        Me.GVTrades = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabPageAmend = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlAmend = New DevExpress.XtraGrid.GridControl()
        Me.GVAmend = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.XtraTabCancel = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControlCancel = New DevExpress.XtraGrid.GridControl()
        Me.gvCancel = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LblOmgeoSystemStatus = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.BtnMapFund = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMapStock = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFailed = New DevExpress.XtraEditors.CheckEdit()
        Me.pFailed = New System.Windows.Forms.Panel()
        Me.pCancelled = New System.Windows.Forms.Panel()
        Me.pPendingConfirmation = New System.Windows.Forms.Panel()
        Me.pSent = New System.Windows.Forms.Panel()
        Me.pPendingAmendment = New System.Windows.Forms.Panel()
        Me.chkCancelled = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPendingConfirmation = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSent = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPendingAmendment = New DevExpress.XtraEditors.CheckEdit()
        Me.pbSystemStatus = New System.Windows.Forms.PictureBox()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GrpOmgeoOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOmgeoOptions.SuspendLayout()
        CType(Me.cmbStockCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgTradeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabStatus.SuspendLayout()
        Me.XtraTabPageStatus.SuspendLayout()
        CType(Me.GridControlStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageTrade.SuspendLayout()
        CType(Me.GridControlTrades, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVTrades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageAmend.SuspendLayout()
        CType(Me.GridControlAmend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVAmend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabCancel.SuspendLayout()
        CType(Me.GridControlCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkFailed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCancelled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPendingConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPendingAmendment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSystemStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpOmgeoOptions
        '
        Me.GrpOmgeoOptions.Controls.Add(Me.cmbStockCycle)
        Me.GrpOmgeoOptions.Controls.Add(Me.lblStockCycle)
        Me.GrpOmgeoOptions.Controls.Add(Me.BtnSend)
        Me.GrpOmgeoOptions.Controls.Add(Me.BtnSearchTrades)
        Me.GrpOmgeoOptions.Controls.Add(Me.cmbFundCode)
        Me.GrpOmgeoOptions.Controls.Add(Me.lblFundCode)
        Me.GrpOmgeoOptions.Controls.Add(Me.lblStockCode)
        Me.GrpOmgeoOptions.Controls.Add(Me.cmbStockCode)
        Me.GrpOmgeoOptions.Controls.Add(Me.RgTradeType)
        Me.GrpOmgeoOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpOmgeoOptions.Location = New System.Drawing.Point(0, 0)
        Me.GrpOmgeoOptions.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GrpOmgeoOptions.Name = "GrpOmgeoOptions"
        Me.GrpOmgeoOptions.Size = New System.Drawing.Size(252, 354)
        Me.GrpOmgeoOptions.TabIndex = 0
        Me.GrpOmgeoOptions.Text = "Omgeo Options"
        '
        'cmbStockCycle
        '
        Me.cmbStockCycle.Location = New System.Drawing.Point(15, 90)
        Me.cmbStockCycle.Name = "cmbStockCycle"
        Me.cmbStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStockCycle.Size = New System.Drawing.Size(218, 22)
        Me.cmbStockCycle.TabIndex = 191
        '
        'lblStockCycle
        '
        Me.lblStockCycle.Location = New System.Drawing.Point(15, 67)
        Me.lblStockCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCycle.Name = "lblStockCycle"
        Me.lblStockCycle.Size = New System.Drawing.Size(65, 16)
        Me.lblStockCycle.TabIndex = 190
        Me.lblStockCycle.Text = "Stock Cycle"
        '
        'BtnSend
        '
        Me.BtnSend.ImageOptions.Image = My.Resources.Resources.UserReport2
        Me.BtnSend.Location = New System.Drawing.Point(15, 295)
        Me.BtnSend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(218, 53)
        Me.BtnSend.TabIndex = 0
        Me.BtnSend.Text = "Send Trades"
        Me.BtnSend.ToolTip = "Click to generate and send trade(s)"
        '
        'BtnSearchTrades
        '
        Me.BtnSearchTrades.ImageOptions.Image = My.Resources.Resources.Search
        Me.BtnSearchTrades.Location = New System.Drawing.Point(15, 235)
        Me.BtnSearchTrades.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearchTrades.Name = "BtnSearchTrades"
        Me.BtnSearchTrades.Size = New System.Drawing.Size(218, 53)
        Me.BtnSearchTrades.TabIndex = 3
        Me.BtnSearchTrades.Text = "Search Trades"
        Me.BtnSearchTrades.ToolTip = "Click to search trade(s)"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(15, 200)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(218, 22)
        Me.cmbFundCode.TabIndex = 186
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(15, 176)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 188
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(15, 121)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 189
        Me.lblStockCode.Text = "lblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(15, 144)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem2.Text = "Fund Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.PopupWidth = 408
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(218, 22)
        Me.cmbStockCode.TabIndex = 187
        '
        'RgTradeType
        '
        Me.RgTradeType.Location = New System.Drawing.Point(20, 29)
        Me.RgTradeType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RgTradeType.Name = "RgTradeType"
        Me.RgTradeType.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RgTradeType.Properties.Appearance.Options.UseBackColor = True
        Me.RgTradeType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RgTradeType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Bond"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Equity")})
        Me.RgTradeType.Size = New System.Drawing.Size(218, 30)
        Me.RgTradeType.TabIndex = 13
        '
        'XtraTabStatus
        '
        Me.XtraTabStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabStatus.Location = New System.Drawing.Point(252, 0)
        Me.XtraTabStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabStatus.Name = "XtraTabStatus"
        Me.XtraTabStatus.SelectedTabPage = Me.XtraTabPageStatus
        Me.XtraTabStatus.Size = New System.Drawing.Size(946, 718)
        Me.XtraTabStatus.TabIndex = 1
        Me.XtraTabStatus.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageTrade, Me.XtraTabPageStatus, Me.XtraTabPageAmend, Me.XtraTabCancel})
        '
        'XtraTabPageStatus
        '
        Me.XtraTabPageStatus.Controls.Add(Me.GridControlStatus)
        Me.XtraTabPageStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPageStatus.Name = "XtraTabPageStatus"
        Me.XtraTabPageStatus.Size = New System.Drawing.Size(944, 690)
        Me.XtraTabPageStatus.Text = "Status      "
        '
        'GridControlStatus
        '
        Me.GridControlStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControlStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlStatus.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlStatus.Location = New System.Drawing.Point(0, 0)
        Me.GridControlStatus.MainView = Me.GVStatus
        Me.GridControlStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlStatus.Name = "GridControlStatus"
        Me.GridControlStatus.Size = New System.Drawing.Size(944, 690)
        Me.GridControlStatus.TabIndex = 1
        Me.GridControlStatus.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVStatus})
        '
        'GVStatus
        '
        Me.GVStatus.DetailHeight = 431
        Me.GVStatus.GridControl = Me.GridControlStatus
        Me.GVStatus.Name = "GVStatus"
        Me.GVStatus.OptionsBehavior.Editable = False
        Me.GVStatus.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GVStatus.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GVStatus.OptionsView.ColumnAutoWidth = False
        '
        'XtraTabPageTrade
        '
        Me.XtraTabPageTrade.Controls.Add(Me.GridControlTrades)
        Me.XtraTabPageTrade.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPageTrade.Name = "XtraTabPageTrade"
        Me.XtraTabPageTrade.Size = New System.Drawing.Size(954, 690)
        Me.XtraTabPageTrade.Text = "New Trades"
        '
        'GridControlTrades
        '
        Me.GridControlTrades.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControlTrades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlTrades.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlTrades.Location = New System.Drawing.Point(0, 0)
        Me.GridControlTrades.MainView = Me.GVTrades
        Me.GridControlTrades.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlTrades.Name = "GridControlTrades"
        Me.GridControlTrades.Size = New System.Drawing.Size(954, 690)
        Me.GridControlTrades.TabIndex = 0
        Me.GridControlTrades.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVTrades})
        '
        'GVTrades
        '
        Me.GVTrades.DetailHeight = 431
        Me.GVTrades.GridControl = Me.GridControlTrades
        Me.GVTrades.Name = "GVTrades"
        Me.GVTrades.OptionsBehavior.Editable = False
        Me.GVTrades.OptionsSelection.MultiSelect = True
        Me.GVTrades.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GVTrades.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GVTrades.OptionsView.ColumnAutoWidth = False
        '
        'XtraTabPageAmend
        '
        Me.XtraTabPageAmend.Controls.Add(Me.GridControlAmend)
        Me.XtraTabPageAmend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPageAmend.Name = "XtraTabPageAmend"
        Me.XtraTabPageAmend.Size = New System.Drawing.Size(954, 690)
        Me.XtraTabPageAmend.Text = "Trade Amendment"
        '
        'GridControlAmend
        '
        Me.GridControlAmend.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControlAmend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlAmend.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlAmend.Location = New System.Drawing.Point(0, 0)
        Me.GridControlAmend.MainView = Me.GVAmend
        Me.GridControlAmend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlAmend.Name = "GridControlAmend"
        Me.GridControlAmend.Size = New System.Drawing.Size(954, 690)
        Me.GridControlAmend.TabIndex = 2
        Me.GridControlAmend.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVAmend})
        '
        'GVAmend
        '
        Me.GVAmend.DetailHeight = 431
        Me.GVAmend.GridControl = Me.GridControlAmend
        Me.GVAmend.Name = "GVAmend"
        Me.GVAmend.OptionsBehavior.Editable = False
        Me.GVAmend.OptionsSelection.MultiSelect = True
        Me.GVAmend.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GVAmend.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GVAmend.OptionsView.ColumnAutoWidth = False
        '
        'XtraTabCancel
        '
        Me.XtraTabCancel.Controls.Add(Me.GridControlCancel)
        Me.XtraTabCancel.Name = "XtraTabCancel"
        Me.XtraTabCancel.Size = New System.Drawing.Size(954, 690)
        Me.XtraTabCancel.Text = "Trade Cancellation"
        '
        'GridControlCancel
        '
        Me.GridControlCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControlCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCancel.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlCancel.Location = New System.Drawing.Point(0, 0)
        Me.GridControlCancel.MainView = Me.gvCancel
        Me.GridControlCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControlCancel.Name = "GridControlCancel"
        Me.GridControlCancel.Size = New System.Drawing.Size(954, 690)
        Me.GridControlCancel.TabIndex = 3
        Me.GridControlCancel.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCancel})
        '
        'gvCancel
        '
        Me.gvCancel.DetailHeight = 431
        Me.gvCancel.GridControl = Me.GridControlCancel
        Me.gvCancel.Name = "gvCancel"
        Me.gvCancel.OptionsBehavior.Editable = False
        Me.gvCancel.OptionsSelection.MultiSelect = True
        Me.gvCancel.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvCancel.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvCancel.OptionsView.ColumnAutoWidth = False
        '
        'LblOmgeoSystemStatus
        '
        Me.LblOmgeoSystemStatus.Location = New System.Drawing.Point(15, 29)
        Me.LblOmgeoSystemStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblOmgeoSystemStatus.Name = "LblOmgeoSystemStatus"
        Me.LblOmgeoSystemStatus.Size = New System.Drawing.Size(86, 16)
        Me.LblOmgeoSystemStatus.TabIndex = 2
        Me.LblOmgeoSystemStatus.Text = "Omgeo Status:"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.GroupControl1)
        Me.PanelControl4.Controls.Add(Me.GrpOmgeoOptions)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(252, 718)
        Me.PanelControl4.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.BtnMapFund)
        Me.GroupControl1.Controls.Add(Me.btnMapStock)
        Me.GroupControl1.Controls.Add(Me.chkFailed)
        Me.GroupControl1.Controls.Add(Me.pFailed)
        Me.GroupControl1.Controls.Add(Me.pCancelled)
        Me.GroupControl1.Controls.Add(Me.pPendingConfirmation)
        Me.GroupControl1.Controls.Add(Me.pSent)
        Me.GroupControl1.Controls.Add(Me.pPendingAmendment)
        Me.GroupControl1.Controls.Add(Me.chkCancelled)
        Me.GroupControl1.Controls.Add(Me.chkPendingConfirmation)
        Me.GroupControl1.Controls.Add(Me.chkSent)
        Me.GroupControl1.Controls.Add(Me.chkPendingAmendment)
        Me.GroupControl1.Controls.Add(Me.pbSystemStatus)
        Me.GroupControl1.Controls.Add(Me.lblStatus)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LblOmgeoSystemStatus)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl1.Location = New System.Drawing.Point(0, 354)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(252, 364)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Statistics "
        '
        'BtnMapFund
        '
        Me.BtnMapFund.ImageOptions.Image = CType(resources.GetObject("BtnMapFund.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnMapFund.Location = New System.Drawing.Point(9, 254)
        Me.BtnMapFund.Name = "BtnMapFund"
        Me.BtnMapFund.Size = New System.Drawing.Size(218, 51)
        Me.BtnMapFund.TabIndex = 7
        Me.BtnMapFund.Text = "Map Fund"
        '
        'btnMapStock
        '
        Me.btnMapStock.ImageOptions.Image = CType(resources.GetObject("btnMapStock.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMapStock.Location = New System.Drawing.Point(10, 305)
        Me.btnMapStock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnMapStock.Name = "btnMapStock"
        Me.btnMapStock.Size = New System.Drawing.Size(218, 53)
        Me.btnMapStock.TabIndex = 6
        Me.btnMapStock.Text = "Map Stock"
        Me.btnMapStock.ToolTip = "Click to read all incoming responses"
        '
        'chkFailed
        '
        Me.chkFailed.EditValue = True
        Me.chkFailed.Enabled = False
        Me.chkFailed.Location = New System.Drawing.Point(46, 215)
        Me.chkFailed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFailed.Name = "chkFailed"
        Me.chkFailed.Properties.Caption = "Failed"
        Me.chkFailed.Size = New System.Drawing.Size(104, 21)
        Me.chkFailed.TabIndex = 5
        Me.chkFailed.Visible = False
        '
        'pFailed
        '
        Me.pFailed.Location = New System.Drawing.Point(22, 219)
        Me.pFailed.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pFailed.Name = "pFailed"
        Me.pFailed.Size = New System.Drawing.Size(17, 16)
        Me.pFailed.TabIndex = 2
        Me.pFailed.Visible = False
        '
        'pCancelled
        '
        Me.pCancelled.Location = New System.Drawing.Point(22, 161)
        Me.pCancelled.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pCancelled.Name = "pCancelled"
        Me.pCancelled.Size = New System.Drawing.Size(17, 16)
        Me.pCancelled.TabIndex = 1
        '
        'pPendingConfirmation
        '
        Me.pPendingConfirmation.Location = New System.Drawing.Point(22, 193)
        Me.pPendingConfirmation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pPendingConfirmation.Name = "pPendingConfirmation"
        Me.pPendingConfirmation.Size = New System.Drawing.Size(17, 16)
        Me.pPendingConfirmation.TabIndex = 1
        Me.pPendingConfirmation.Visible = False
        '
        'pSent
        '
        Me.pSent.Location = New System.Drawing.Point(22, 113)
        Me.pSent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pSent.Name = "pSent"
        Me.pSent.Size = New System.Drawing.Size(17, 16)
        Me.pSent.TabIndex = 1
        '
        'pPendingAmendment
        '
        Me.pPendingAmendment.Location = New System.Drawing.Point(22, 137)
        Me.pPendingAmendment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pPendingAmendment.Name = "pPendingAmendment"
        Me.pPendingAmendment.Size = New System.Drawing.Size(17, 16)
        Me.pPendingAmendment.TabIndex = 1
        '
        'chkCancelled
        '
        Me.chkCancelled.EditValue = True
        Me.chkCancelled.Enabled = False
        Me.chkCancelled.Location = New System.Drawing.Point(46, 161)
        Me.chkCancelled.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCancelled.Name = "chkCancelled"
        Me.chkCancelled.Properties.Caption = "Cancelled"
        Me.chkCancelled.Size = New System.Drawing.Size(104, 21)
        Me.chkCancelled.TabIndex = 4
        '
        'chkPendingConfirmation
        '
        Me.chkPendingConfirmation.EditValue = True
        Me.chkPendingConfirmation.Enabled = False
        Me.chkPendingConfirmation.Location = New System.Drawing.Point(46, 189)
        Me.chkPendingConfirmation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPendingConfirmation.Name = "chkPendingConfirmation"
        Me.chkPendingConfirmation.Properties.Caption = "Pending Confirmation"
        Me.chkPendingConfirmation.Size = New System.Drawing.Size(145, 21)
        Me.chkPendingConfirmation.TabIndex = 4
        Me.chkPendingConfirmation.Visible = False
        '
        'chkSent
        '
        Me.chkSent.EditValue = True
        Me.chkSent.Enabled = False
        Me.chkSent.Location = New System.Drawing.Point(46, 110)
        Me.chkSent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSent.Name = "chkSent"
        Me.chkSent.Properties.Caption = "Sent"
        Me.chkSent.Size = New System.Drawing.Size(87, 21)
        Me.chkSent.TabIndex = 4
        '
        'chkPendingAmendment
        '
        Me.chkPendingAmendment.EditValue = True
        Me.chkPendingAmendment.Enabled = False
        Me.chkPendingAmendment.Location = New System.Drawing.Point(46, 133)
        Me.chkPendingAmendment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkPendingAmendment.Name = "chkPendingAmendment"
        Me.chkPendingAmendment.Properties.Caption = "Pending To Send"
        Me.chkPendingAmendment.Size = New System.Drawing.Size(146, 21)
        Me.chkPendingAmendment.TabIndex = 4
        '
        'pbSystemStatus
        '
        Me.pbSystemStatus.Image = My.Resources.Resources.Fendaren_Indicator_Yes
        Me.pbSystemStatus.Location = New System.Drawing.Point(31, 53)
        Me.pbSystemStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSystemStatus.Name = "pbSystemStatus"
        Me.pbSystemStatus.Size = New System.Drawing.Size(14, 17)
        Me.pbSystemStatus.TabIndex = 3
        Me.pbSystemStatus.TabStop = False
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(52, 53)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(81, 16)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "Omgeo Status"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 86)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(109, 16)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Sent Trade Status:"
        '
        'UCRPOmgeoAdapter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabStatus)
        Me.Controls.Add(Me.PanelControl4)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRPOmgeoAdapter"
        Me.Size = New System.Drawing.Size(1198, 718)
        CType(Me.GrpOmgeoOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOmgeoOptions.ResumeLayout(False)
        Me.GrpOmgeoOptions.PerformLayout()
        CType(Me.cmbStockCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgTradeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabStatus.ResumeLayout(False)
        Me.XtraTabPageStatus.ResumeLayout(False)
        CType(Me.GridControlStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageTrade.ResumeLayout(False)
        CType(Me.GridControlTrades, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVTrades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageAmend.ResumeLayout(False)
        CType(Me.GridControlAmend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVAmend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabCancel.ResumeLayout(False)
        CType(Me.GridControlCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.chkFailed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCancelled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPendingConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPendingAmendment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSystemStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpOmgeoOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabStatus As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPageTrade As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPageStatus As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BtnSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlTrades As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVTrades As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblOmgeoSystemStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RgTradeType As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GridControlStatus As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVStatus As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pbSystemStatus As System.Windows.Forms.PictureBox
    Friend WithEvents chkCancelled As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPendingConfirmation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPendingAmendment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearchTrades As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pPendingAmendment As System.Windows.Forms.Panel
    Friend WithEvents pCancelled As System.Windows.Forms.Panel
    Friend WithEvents pPendingConfirmation As System.Windows.Forms.Panel
    Friend WithEvents pSent As System.Windows.Forms.Panel
    Friend WithEvents chkSent As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabPageAmend As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlAmend As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVAmend As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabCancel As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControlCancel As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCancel As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblStockCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCycle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkFailed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pFailed As System.Windows.Forms.Panel
    Friend WithEvents btnMapStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnMapFund As DevExpress.XtraEditors.SimpleButton
End Class
