<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGAgentListing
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGAgentListing))
        Me.GridViewAgentAccHst = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GCAgentListing = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAgentOverride = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentTrailerHst = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentWrapFee = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentManagementFee = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentLodgement = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewAgentSdf = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.BtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        CType(Me.GridViewAgentAccHst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCAgentListing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentOverride, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentTrailerHst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentWrapFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentManagementFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentLodgement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAgentSdf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridViewAgentAccHst
        '
        Me.GridViewAgentAccHst.DetailHeight = 431
        Me.GridViewAgentAccHst.GridControl = Me.GCAgentListing
        Me.GridViewAgentAccHst.Name = "GridViewAgentAccHst"
        Me.GridViewAgentAccHst.OptionsDetail.AllowExpandEmptyDetails = True
        Me.GridViewAgentAccHst.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentAccHst.OptionsView.ShowFooter = True
        '
        'GCAgentListing
        '
        Me.GCAgentListing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCAgentListing.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        GridLevelNode1.LevelTemplate = Me.GridViewAgentAccHst
        GridLevelNode1.RelationName = "AgentAccHst"
        GridLevelNode2.LevelTemplate = Me.GridViewAgentOverride
        GridLevelNode2.RelationName = "AgentOverride"
        GridLevelNode3.LevelTemplate = Me.GridViewAgentTrn
        GridLevelNode3.RelationName = "AgentTrans"
        GridLevelNode4.LevelTemplate = Me.GridViewAgentTrailerHst
        GridLevelNode4.RelationName = "AgentTrailer"
        GridLevelNode5.LevelTemplate = Me.GridViewAgentWrapFee
        GridLevelNode5.RelationName = "AgentWrapFee"
        GridLevelNode6.LevelTemplate = Me.GridViewAgentManagementFee
        GridLevelNode6.RelationName = "AgentManagementFee"
        GridLevelNode7.LevelTemplate = Me.GridViewAgentLodgement
        GridLevelNode7.RelationName = "AgentLodgement"
        Me.GCAgentListing.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4, GridLevelNode5, GridLevelNode6, GridLevelNode7})
        Me.GCAgentListing.Location = New System.Drawing.Point(0, 232)
        Me.GCAgentListing.MainView = Me.GridViewAgentSdf
        Me.GCAgentListing.Margin = New System.Windows.Forms.Padding(4)
        Me.GCAgentListing.Name = "GCAgentListing"
        Me.GCAgentListing.Size = New System.Drawing.Size(1044, 377)
        Me.GCAgentListing.TabIndex = 19
        Me.GCAgentListing.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAgentOverride, Me.GridViewAgentTrn, Me.GridViewAgentTrailerHst, Me.GridViewAgentWrapFee, Me.GridViewAgentManagementFee, Me.GridViewAgentLodgement, Me.GridViewAgentSdf, Me.GridViewAgentAccHst})
        '
        'GridViewAgentOverride
        '
        Me.GridViewAgentOverride.DetailHeight = 431
        Me.GridViewAgentOverride.GridControl = Me.GCAgentListing
        Me.GridViewAgentOverride.Name = "GridViewAgentOverride"
        Me.GridViewAgentOverride.OptionsPrint.UsePrintStyles = False
        Me.GridViewAgentOverride.OptionsView.ColumnAutoWidth = False
        Me.GridViewAgentOverride.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentOverride.OptionsView.ShowFooter = True
        '
        'GridViewAgentTrn
        '
        Me.GridViewAgentTrn.DetailHeight = 431
        Me.GridViewAgentTrn.GridControl = Me.GCAgentListing
        Me.GridViewAgentTrn.Name = "GridViewAgentTrn"
        Me.GridViewAgentTrn.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentTrn.OptionsView.ShowFooter = True
        '
        'GridViewAgentTrailerHst
        '
        Me.GridViewAgentTrailerHst.DetailHeight = 431
        Me.GridViewAgentTrailerHst.GridControl = Me.GCAgentListing
        Me.GridViewAgentTrailerHst.Name = "GridViewAgentTrailerHst"
        Me.GridViewAgentTrailerHst.OptionsView.ColumnAutoWidth = False
        Me.GridViewAgentTrailerHst.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewAgentTrailerHst.OptionsView.ShowFooter = True
        '
        'GridViewAgentWrapFee
        '
        Me.GridViewAgentWrapFee.GridControl = Me.GCAgentListing
        Me.GridViewAgentWrapFee.Name = "GridViewAgentWrapFee"
        '
        'GridViewAgentManagementFee
        '
        Me.GridViewAgentManagementFee.GridControl = Me.GCAgentListing
        Me.GridViewAgentManagementFee.Name = "GridViewAgentManagementFee"
        '
        'GridViewAgentLodgement
        '
        Me.GridViewAgentLodgement.GridControl = Me.GCAgentListing
        Me.GridViewAgentLodgement.Name = "GridViewAgentLodgement"
        '
        'GridViewAgentSdf
        '
        Me.GridViewAgentSdf.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.AgentName, Me.GridColumn6, Me.GridColumn8, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn7})
        Me.GridViewAgentSdf.DetailHeight = 431
        Me.GridViewAgentSdf.GridControl = Me.GCAgentListing
        Me.GridViewAgentSdf.Name = "GridViewAgentSdf"
        Me.GridViewAgentSdf.OptionsDetail.AllowExpandEmptyDetails = True
        Me.GridViewAgentSdf.OptionsFind.AlwaysVisible = True
        Me.GridViewAgentSdf.OptionsFind.FindFilterColumns = "qAgentCode;AgentName;closeDate"
        Me.GridViewAgentSdf.OptionsFind.ShowCloseButton = False
        Me.GridViewAgentSdf.OptionsPrint.ExpandAllDetails = True
        Me.GridViewAgentSdf.OptionsPrint.PrintDetails = True
        Me.GridViewAgentSdf.OptionsPrint.PrintPreview = True
        Me.GridViewAgentSdf.OptionsView.EnableAppearanceEvenRow = True
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn1.AppearanceCell.Options.UseFont = True
        Me.GridColumn1.Caption = "Agent Code"
        Me.GridColumn1.FieldName = "qAgentCode"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 133
        '
        'AgentName
        '
        Me.AgentName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AgentName.AppearanceCell.Options.UseFont = True
        Me.AgentName.Caption = "AgentName"
        Me.AgentName.FieldName = "AgentName"
        Me.AgentName.MinWidth = 23
        Me.AgentName.Name = "AgentName"
        Me.AgentName.OptionsColumn.AllowEdit = False
        Me.AgentName.Visible = True
        Me.AgentName.VisibleIndex = 1
        Me.AgentName.Width = 234
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn6.AppearanceCell.Options.UseFont = True
        Me.GridColumn6.Caption = "Address"
        Me.GridColumn6.FieldName = "Address"
        Me.GridColumn6.MinWidth = 23
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 8
        Me.GridColumn6.Width = 164
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn8.AppearanceCell.Options.UseFont = True
        Me.GridColumn8.Caption = "AgencyCode"
        Me.GridColumn8.FieldName = "qAgencyCode"
        Me.GridColumn8.MinWidth = 24
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        Me.GridColumn8.Width = 94
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.Caption = "AgencyName"
        Me.GridColumn2.FieldName = "AgencyName"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 213
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn3.AppearanceCell.Options.UseFont = True
        Me.GridColumn3.Caption = "Tel"
        Me.GridColumn3.FieldName = "Tel"
        Me.GridColumn3.MinWidth = 23
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 6
        Me.GridColumn3.Width = 86
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn4.AppearanceCell.Options.UseFont = True
        Me.GridColumn4.Caption = "Mobile"
        Me.GridColumn4.FieldName = "Mobile"
        Me.GridColumn4.MinWidth = 23
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 7
        Me.GridColumn4.Width = 80
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn5.AppearanceCell.Options.UseFont = True
        Me.GridColumn5.Caption = "Upline"
        Me.GridColumn5.FieldName = "Upline"
        Me.GridColumn5.MinWidth = 23
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 96
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridColumn7.AppearanceCell.Options.UseFont = True
        Me.GridColumn7.Caption = "Rank"
        Me.GridColumn7.FieldName = "Rank"
        Me.GridColumn7.MinWidth = 23
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 57
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PanelControl2)
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1044, 199)
        Me.pHeader.TabIndex = 15
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.BorderColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Appearance.Options.UseBorderColor = True
        Me.PanelControl2.AutoSize = True
        Me.PanelControl2.Controls.Add(Me.dtpEndDate)
        Me.PanelControl2.Controls.Add(Me.dtpStartDate)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.BtnSearch)
        Me.PanelControl2.Controls.Add(Me.CmbAgentCode)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 69)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1044, 135)
        Me.PanelControl2.TabIndex = 9
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(125, 96)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem1.Text = "End Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select a End Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpEndDate.SuperTip = SuperToolTip1
        Me.dtpEndDate.TabIndex = 73
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(125, 62)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem2.Text = "Start Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select a Start Date."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpStartDate.SuperTip = SuperToolTip2
        Me.dtpStartDate.TabIndex = 72
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(38, 98)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(64, 16)
        Me.LabelControl3.TabIndex = 71
        Me.LabelControl3.Text = "End Date : "
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(38, 68)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl2.TabIndex = 70
        Me.LabelControl2.Text = "Start Date : "
        '
        'BtnSearch
        '
        Me.BtnSearch.Appearance.BackColor = System.Drawing.Color.White
        Me.BtnSearch.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSearch.Appearance.Options.UseBackColor = True
        Me.BtnSearch.Appearance.Options.UseBorderColor = True
        Me.BtnSearch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSearch.Location = New System.Drawing.Point(328, 54)
        Me.BtnSearch.LookAndFeel.SkinName = "Metropolis"
        Me.BtnSearch.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(92, 68)
        Me.BtnSearch.TabIndex = 69
        Me.BtnSearch.Text = "Search"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(125, 27)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 408
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(146, 22)
        ToolTipTitleItem3.Text = "Agent Code"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Agent Code"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbAgentCode.SuperTip = SuperToolTip3
        Me.CmbAgentCode.TabIndex = 60
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(38, 30)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl1.TabIndex = 59
        Me.LabelControl1.Text = "Agent Code :"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 8
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(205, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Enquiry Screen for Agent Account"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(256, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Agent Account Enquiry Screen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.ToolStrip)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 199)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1044, 33)
        Me.PanelControl1.TabIndex = 18
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrint, Me.ToolStripSeparator2, Me.BtnRefresh, Me.ToolStripSeparator1, Me.ToolStripSeparator3, Me.BtnExcel})
        Me.ToolStrip.Location = New System.Drawing.Point(2, 2)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(1040, 29)
        Me.ToolStrip.TabIndex = 16
        Me.ToolStrip.Text = "ToolStrip"
        '
        'BtnPrint
        '
        Me.BtnPrint.Image = My.Resources.Resources.Print
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(29, 26)
        Me.BtnPrint.ToolTipText = "New Record"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(29, 26)
        Me.BtnRefresh.ToolTipText = "Click To Refresh Data"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = CType(resources.GetObject("BtnExcel.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 26)
        Me.BtnExcel.ToolTipText = "Export Data To Excel"
        '
        'UcRAGAgentListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GCAgentListing)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pHeader)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "UcRAGAgentListing"
        Me.Size = New System.Drawing.Size(1044, 609)
        CType(Me.GridViewAgentAccHst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCAgentListing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentOverride, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentTrailerHst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentWrapFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentManagementFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentLodgement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAgentSdf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents BtnPrint As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents GCAgentListing As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAgentAccHst As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentOverride As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentTrailerHst As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentSdf As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridViewAgentWrapFee As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentManagementFee As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridViewAgentLodgement As DevExpress.XtraGrid.Views.Grid.GridView
End Class
