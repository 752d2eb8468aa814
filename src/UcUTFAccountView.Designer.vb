<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcUTFAccountView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridViewAccountByFundHst = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCloseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GCAccListing = New DevExpress.XtraGrid.GridControl()
        Me.GridViewClientSdf = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPrincipalType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSurname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFirstname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOthername = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMailingAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewAccountSdf = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccAccountCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccountCAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundPrefixMap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewAgentOverride = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LblFundListing = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundListingScreen = New DevExpress.XtraEditors.LabelControl()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.BtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.LblStart = New System.Windows.Forms.Label()
        Me.StartDate = New System.Windows.Forms.DateTimePicker()
        Me.LblEnd = New System.Windows.Forms.Label()
        Me.EndDate = New System.Windows.Forms.DateTimePicker()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblProductType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbProductType = New FendarenControls.FendarenLookUpEdit()
        CType(Me.GridViewAccountByFundHst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCAccListing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewClientSdf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAccountSdf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentOverride, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewAccountByFundHst
        '
        Me.GridViewAccountByFundHst.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccAgentCode, Me.gccStockCode, Me.gcUnits, Me.gcCost, Me.gcValue, Me.gcCloseDate})
        Me.GridViewAccountByFundHst.DetailHeight = 431
        Me.GridViewAccountByFundHst.GridControl = Me.GCAccListing
        Me.GridViewAccountByFundHst.Name = "GridViewAccountByFundHst"
        Me.GridViewAccountByFundHst.OptionsDetail.AllowExpandEmptyDetails = True
        Me.GridViewAccountByFundHst.OptionsView.ColumnAutoWidth = False
        Me.GridViewAccountByFundHst.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAccountByFundHst.OptionsView.ShowFooter = True
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 179
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "AgentCode"
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 1
        Me.gccAgentCode.Width = 127
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 2
        Me.gccStockCode.Width = 261
        '
        'gcUnits
        '
        Me.gcUnits.Caption = "Units"
        Me.gcUnits.FieldName = "Units"
        Me.gcUnits.Name = "gcUnits"
        Me.gcUnits.Visible = True
        Me.gcUnits.VisibleIndex = 3
        Me.gcUnits.Width = 189
        '
        'gcCost
        '
        Me.gcCost.Caption = "Cost"
        Me.gcCost.FieldName = "Cost"
        Me.gcCost.Name = "gcCost"
        Me.gcCost.Visible = True
        Me.gcCost.VisibleIndex = 4
        Me.gcCost.Width = 189
        '
        'gcValue
        '
        Me.gcValue.Caption = "Value"
        Me.gcValue.FieldName = "Value"
        Me.gcValue.Name = "gcValue"
        Me.gcValue.Visible = True
        Me.gcValue.VisibleIndex = 5
        Me.gcValue.Width = 284
        '
        'gcCloseDate
        '
        Me.gcCloseDate.Caption = "History Date"
        Me.gcCloseDate.FieldName = "CloseDate"
        Me.gcCloseDate.MinWidth = 25
        Me.gcCloseDate.Name = "gcCloseDate"
        Me.gcCloseDate.Visible = True
        Me.gcCloseDate.VisibleIndex = 6
        Me.gcCloseDate.Width = 296
        '
        'GCAccListing
        '
        Me.GCAccListing.Cursor = System.Windows.Forms.Cursors.Default
        Me.GCAccListing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCAccListing.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        GridLevelNode1.LevelTemplate = Me.GridViewAccountByFundHst
        GridLevelNode1.RelationName = "AccByFundHst"
        GridLevelNode2.LevelTemplate = Me.GridViewClientSdf
        GridLevelNode2.RelationName = "ClientSdf"
        Me.GCAccListing.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.GCAccListing.Location = New System.Drawing.Point(0, 113)
        Me.GCAccListing.MainView = Me.GridViewAccountSdf
        Me.GCAccListing.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GCAccListing.Name = "GCAccListing"
        Me.GCAccListing.Size = New System.Drawing.Size(1220, 492)
        Me.GCAccListing.TabIndex = 20
        Me.GCAccListing.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewClientSdf, Me.GridViewAccountSdf, Me.GridViewAgentOverride, Me.GridViewAgentTrn, Me.GridViewAccountByFundHst})
        '
        'GridViewClientSdf
        '
        Me.GridViewClientSdf.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcPrincipal, Me.gcPrincipalType, Me.gcSurname, Me.gcFirstname, Me.gcOthername, Me.gcTel, Me.gcEmail, Me.gcMailingAddress})
        Me.GridViewClientSdf.DetailHeight = 431
        Me.GridViewClientSdf.GridControl = Me.GCAccListing
        Me.GridViewClientSdf.Name = "GridViewClientSdf"
        Me.GridViewClientSdf.OptionsDetail.AllowExpandEmptyDetails = True
        Me.GridViewClientSdf.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewClientSdf.OptionsView.ShowFooter = True
        '
        'gcPrincipal
        '
        Me.gcPrincipal.Caption = "Principal"
        Me.gcPrincipal.FieldName = "Principal"
        Me.gcPrincipal.Name = "gcPrincipal"
        Me.gcPrincipal.Visible = True
        Me.gcPrincipal.VisibleIndex = 0
        Me.gcPrincipal.Width = 76
        '
        'gcPrincipalType
        '
        Me.gcPrincipalType.Caption = "Type"
        Me.gcPrincipalType.FieldName = "PrincipalType"
        Me.gcPrincipalType.MinWidth = 25
        Me.gcPrincipalType.Name = "gcPrincipalType"
        Me.gcPrincipalType.Visible = True
        Me.gcPrincipalType.VisibleIndex = 1
        Me.gcPrincipalType.Width = 94
        '
        'gcSurname
        '
        Me.gcSurname.Caption = "Surname"
        Me.gcSurname.FieldName = "Surname"
        Me.gcSurname.Name = "gcSurname"
        Me.gcSurname.Visible = True
        Me.gcSurname.VisibleIndex = 2
        Me.gcSurname.Width = 76
        '
        'gcFirstname
        '
        Me.gcFirstname.Caption = "First Name"
        Me.gcFirstname.FieldName = "Firstname"
        Me.gcFirstname.Name = "gcFirstname"
        Me.gcFirstname.Visible = True
        Me.gcFirstname.VisibleIndex = 3
        Me.gcFirstname.Width = 76
        '
        'gcOthername
        '
        Me.gcOthername.Caption = "Other Name"
        Me.gcOthername.FieldName = "Othername"
        Me.gcOthername.Name = "gcOthername"
        Me.gcOthername.Visible = True
        Me.gcOthername.VisibleIndex = 4
        Me.gcOthername.Width = 76
        '
        'gcTel
        '
        Me.gcTel.Caption = "Tel"
        Me.gcTel.FieldName = "Tel"
        Me.gcTel.Name = "gcTel"
        Me.gcTel.Visible = True
        Me.gcTel.VisibleIndex = 5
        Me.gcTel.Width = 76
        '
        'gcEmail
        '
        Me.gcEmail.Caption = "Email"
        Me.gcEmail.FieldName = "Email"
        Me.gcEmail.Name = "gcEmail"
        Me.gcEmail.Visible = True
        Me.gcEmail.VisibleIndex = 6
        Me.gcEmail.Width = 76
        '
        'gcMailingAddress
        '
        Me.gcMailingAddress.Caption = "Mailing Address"
        Me.gcMailingAddress.FieldName = "MailingAddress"
        Me.gcMailingAddress.Name = "gcMailingAddress"
        Me.gcMailingAddress.Visible = True
        Me.gcMailingAddress.VisibleIndex = 7
        Me.gcMailingAddress.Width = 76
        '
        'GridViewAccountSdf
        '
        Me.GridViewAccountSdf.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccAccountCode, Me.gccFundName, Me.gccPrincipal, Me.gcAccountCAT, Me.gccFundPrefixMap})
        Me.GridViewAccountSdf.DetailHeight = 431
        Me.GridViewAccountSdf.GridControl = Me.GCAccListing
        Me.GridViewAccountSdf.Name = "GridViewAccountSdf"
        Me.GridViewAccountSdf.OptionsDetail.AllowExpandEmptyDetails = True
        Me.GridViewAccountSdf.OptionsFind.AlwaysVisible = True
        Me.GridViewAccountSdf.OptionsFind.FindFilterColumns = "qAccountCode"
        Me.GridViewAccountSdf.OptionsFind.ShowCloseButton = False
        Me.GridViewAccountSdf.OptionsPrint.ExpandAllDetails = True
        Me.GridViewAccountSdf.OptionsPrint.PrintDetails = True
        Me.GridViewAccountSdf.OptionsPrint.PrintPreview = True
        Me.GridViewAccountSdf.OptionsView.EnableAppearanceEvenRow = True
        '
        'gccAccountCode
        '
        Me.gccAccountCode.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccAccountCode.AppearanceCell.Options.UseFont = True
        Me.gccAccountCode.Caption = "Fund Code"
        Me.gccAccountCode.FieldName = "qFundCode"
        Me.gccAccountCode.Name = "gccAccountCode"
        Me.gccAccountCode.OptionsColumn.AllowEdit = False
        Me.gccAccountCode.Visible = True
        Me.gccAccountCode.VisibleIndex = 0
        Me.gccAccountCode.Width = 170
        '
        'gccFundName
        '
        Me.gccFundName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFundName.AppearanceCell.Options.UseFont = True
        Me.gccFundName.Caption = "Fund Name"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.Visible = True
        Me.gccFundName.VisibleIndex = 1
        Me.gccFundName.Width = 357
        '
        'gccPrincipal
        '
        Me.gccPrincipal.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccPrincipal.AppearanceCell.Options.UseFont = True
        Me.gccPrincipal.Caption = "Principal Code"
        Me.gccPrincipal.FieldName = "Principal"
        Me.gccPrincipal.Name = "gccPrincipal"
        Me.gccPrincipal.OptionsColumn.AllowEdit = False
        Me.gccPrincipal.Visible = True
        Me.gccPrincipal.VisibleIndex = 3
        Me.gccPrincipal.Width = 103
        '
        'gcAccountCAT
        '
        Me.gcAccountCAT.Caption = "Account CAT"
        Me.gcAccountCAT.FieldName = "AccountCAT"
        Me.gcAccountCAT.MinWidth = 25
        Me.gcAccountCAT.Name = "gcAccountCAT"
        Me.gcAccountCAT.Visible = True
        Me.gcAccountCAT.VisibleIndex = 2
        Me.gcAccountCAT.Width = 128
        '
        'gccFundPrefixMap
        '
        Me.gccFundPrefixMap.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccFundPrefixMap.AppearanceCell.Options.UseFont = True
        Me.gccFundPrefixMap.Caption = "Alt. Account Code"
        Me.gccFundPrefixMap.FieldName = "OriCode"
        Me.gccFundPrefixMap.Name = "gccFundPrefixMap"
        Me.gccFundPrefixMap.OptionsColumn.AllowEdit = False
        Me.gccFundPrefixMap.Visible = True
        Me.gccFundPrefixMap.VisibleIndex = 4
        Me.gccFundPrefixMap.Width = 92
        '
        'GridViewAgentOverride
        '
        Me.GridViewAgentOverride.DetailHeight = 431
        Me.GridViewAgentOverride.GridControl = Me.GCAccListing
        Me.GridViewAgentOverride.Name = "GridViewAgentOverride"
        Me.GridViewAgentOverride.OptionsPrint.UsePrintStyles = False
        Me.GridViewAgentOverride.OptionsView.ColumnAutoWidth = False
        Me.GridViewAgentOverride.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentOverride.OptionsView.ShowFooter = True
        '
        'GridViewAgentTrn
        '
        Me.GridViewAgentTrn.DetailHeight = 431
        Me.GridViewAgentTrn.GridControl = Me.GCAccListing
        Me.GridViewAgentTrn.Name = "GridViewAgentTrn"
        Me.GridViewAgentTrn.OptionsView.ColumnAutoWidth = False
        Me.GridViewAgentTrn.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentTrn.OptionsView.ShowFooter = True
        '
        'LblFundListing
        '
        Me.LblFundListing.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFundListing.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblFundListing.Appearance.Options.UseFont = True
        Me.LblFundListing.Appearance.Options.UseForeColor = True
        Me.LblFundListing.Location = New System.Drawing.Point(24, 2)
        Me.LblFundListing.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundListing.Name = "LblFundListing"
        Me.LblFundListing.Size = New System.Drawing.Size(119, 28)
        Me.LblFundListing.TabIndex = 0
        Me.LblFundListing.Text = "LblFundListing"
        '
        'LblFundListingScreen
        '
        Me.LblFundListingScreen.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFundListingScreen.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblFundListingScreen.Appearance.Options.UseFont = True
        Me.LblFundListingScreen.Appearance.Options.UseForeColor = True
        Me.LblFundListingScreen.Location = New System.Drawing.Point(24, 31)
        Me.LblFundListingScreen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundListingScreen.Name = "LblFundListingScreen"
        Me.LblFundListingScreen.Size = New System.Drawing.Size(126, 20)
        Me.LblFundListingScreen.TabIndex = 1
        Me.LblFundListingScreen.Text = "LblFundListingScreen"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrint, Me.ToolStripSeparator2, Me.BtnRefresh, Me.ToolStripSeparator1, Me.ToolStripSeparator3, Me.BtnExcel})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 86)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(1220, 27)
        Me.ToolStrip.TabIndex = 17
        Me.ToolStrip.Text = "ToolStrip"
        '
        'BtnPrint
        '
        Me.BtnPrint.Image = My.Resources.Resources.Fendaren_Print
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(29, 24)
        Me.BtnPrint.ToolTipText = "New Record"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(29, 24)
        Me.BtnRefresh.ToolTipText = "Click To Refresh Data"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.ToolTipText = "Export Data To Excel"
        '
        'LblStart
        '
        Me.LblStart.AutoSize = True
        Me.LblStart.BackColor = System.Drawing.Color.White
        Me.LblStart.Location = New System.Drawing.Point(146, 89)
        Me.LblStart.Name = "LblStart"
        Me.LblStart.Size = New System.Drawing.Size(55, 17)
        Me.LblStart.TabIndex = 21
        Me.LblStart.Text = "LblStart"
        '
        'StartDate
        '
        Me.StartDate.Location = New System.Drawing.Point(228, 86)
        Me.StartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Size = New System.Drawing.Size(204, 23)
        Me.StartDate.TabIndex = 22
        '
        'LblEnd
        '
        Me.LblEnd.AutoSize = True
        Me.LblEnd.BackColor = System.Drawing.Color.White
        Me.LblEnd.Location = New System.Drawing.Point(454, 89)
        Me.LblEnd.Name = "LblEnd"
        Me.LblEnd.Size = New System.Drawing.Size(49, 17)
        Me.LblEnd.TabIndex = 23
        Me.LblEnd.Text = "LblEnd"
        '
        'EndDate
        '
        Me.EndDate.Location = New System.Drawing.Point(541, 86)
        Me.EndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Size = New System.Drawing.Size(204, 23)
        Me.EndDate.TabIndex = 24
        '
        'BtnSearch
        '
        Me.BtnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BtnSearch.Location = New System.Drawing.Point(1102, 83)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(76, 28)
        Me.BtnSearch.TabIndex = 25
        Me.BtnSearch.Text = "BtnSearch"
        Me.BtnSearch.UseVisualStyleBackColor = False
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.LblProductType)
        Me.pHeader.Controls.Add(Me.CmbProductType)
        Me.pHeader.Controls.Add(Me.BtnSearch)
        Me.pHeader.Controls.Add(Me.EndDate)
        Me.pHeader.Controls.Add(Me.LblEnd)
        Me.pHeader.Controls.Add(Me.StartDate)
        Me.pHeader.Controls.Add(Me.LblStart)
        Me.pHeader.Controls.Add(Me.ToolStrip)
        Me.pHeader.Controls.Add(Me.LblFundListingScreen)
        Me.pHeader.Controls.Add(Me.LblFundListing)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1220, 113)
        Me.pHeader.TabIndex = 19
        '
        'LblProductType
        '
        Me.LblProductType.Appearance.BackColor = System.Drawing.Color.White
        Me.LblProductType.Appearance.Options.UseBackColor = True
        Me.LblProductType.Location = New System.Drawing.Point(791, 91)
        Me.LblProductType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProductType.Name = "LblProductType"
        Me.LblProductType.Size = New System.Drawing.Size(87, 16)
        Me.LblProductType.TabIndex = 26
        Me.LblProductType.Text = "LblProductType"
        '
        'CmbProductType
        '
        Me.CmbProductType.Location = New System.Drawing.Point(896, 85)
        Me.CmbProductType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbProductType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbProductType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbProductType.Properties.DropDownRows = 8
        Me.CmbProductType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbProductType.Properties.HotTrackItems = False
        Me.CmbProductType.Properties.NullText = ""
        Me.CmbProductType.Properties.PopupWidth = 408
        Me.CmbProductType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbProductType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbProductType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbProductType.Size = New System.Drawing.Size(182, 22)
        ToolTipTitleItem1.Text = "Product Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Enter Product Code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbProductType.SuperTip = SuperToolTip1
        Me.CmbProductType.TabIndex = 26
        '
        'UcUTFAccountView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GCAccListing)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcUTFAccountView"
        Me.Size = New System.Drawing.Size(1220, 605)
        CType(Me.GridViewAccountByFundHst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCAccListing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewClientSdf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAccountSdf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentOverride, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentTrn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.CmbProductType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GCAccListing As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAccountByFundHst As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewClientSdf As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSurname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFirstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcOthername As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMailingAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewAccountSdf As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccAccountCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundPrefixMap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewAgentOverride As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblFundListing As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFundListingScreen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblStart As System.Windows.Forms.Label
    Friend WithEvents StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblEnd As System.Windows.Forms.Label
    Friend WithEvents EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents gcPrincipalType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcCloseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccountCAT As DevExpress.XtraGrid.Columns.GridColumn
End Class
