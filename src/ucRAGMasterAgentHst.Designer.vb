<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGMasterAgentHst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGMasterAgentHst))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.Grid_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColHistoryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSubAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccCommCAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcColLstLinkAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSubAgentRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLstLinkAgentRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAgencySharingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOverrideRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOvrCalcBasis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCommAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbAgentCommCat = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LblSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpAgentPair = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.CmbAgentCommCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAgentPair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1028, 65)
        Me.pHeader.TabIndex = 35
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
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
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(237, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Master Agent Pair Maintenance Screen"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(188, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Master Agent Pair SDF"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 221)
        Me.Grid_Data.MainView = Me.Grid_View
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1028, 443)
        Me.Grid_Data.TabIndex = 34
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_View})
        '
        'Grid_View
        '
        Me.Grid_View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColHistoryDate, Me.gvColAgentCode, Me.gvColSubAgentCode, Me.gvColAccCommCAT, Me.gcColLstLinkAgentCode, Me.gvColAgentRank, Me.gvColSubAgentRank, Me.gvColLstLinkAgentRank, Me.gvAgencySharingRate, Me.gvColOverrideRate, Me.gvColOvrCalcBasis, Me.gvColCommAssetClass})
        Me.Grid_View.DetailHeight = 431
        Me.Grid_View.GridControl = Me.Grid_Data
        Me.Grid_View.Name = "Grid_View"
        Me.Grid_View.OptionsBehavior.Editable = False
        '
        'gvColHistoryDate
        '
        Me.gvColHistoryDate.Caption = "Effective Date"
        Me.gvColHistoryDate.FieldName = "HistoryDate"
        Me.gvColHistoryDate.MinWidth = 25
        Me.gvColHistoryDate.Name = "gvColHistoryDate"
        Me.gvColHistoryDate.Visible = True
        Me.gvColHistoryDate.VisibleIndex = 0
        Me.gvColHistoryDate.Width = 94
        '
        'gvColAgentCode
        '
        Me.gvColAgentCode.Caption = "Entitled Agent"
        Me.gvColAgentCode.FieldName = "qAgentCode"
        Me.gvColAgentCode.MinWidth = 23
        Me.gvColAgentCode.Name = "gvColAgentCode"
        Me.gvColAgentCode.Visible = True
        Me.gvColAgentCode.VisibleIndex = 1
        Me.gvColAgentCode.Width = 87
        '
        'gvColSubAgentCode
        '
        Me.gvColSubAgentCode.Caption = "Base Agent"
        Me.gvColSubAgentCode.FieldName = "qSubAgentCode"
        Me.gvColSubAgentCode.MinWidth = 25
        Me.gvColSubAgentCode.Name = "gvColSubAgentCode"
        Me.gvColSubAgentCode.Visible = True
        Me.gvColSubAgentCode.VisibleIndex = 2
        Me.gvColSubAgentCode.Width = 94
        '
        'gvColAccCommCAT
        '
        Me.gvColAccCommCAT.Caption = "Account Comm CAT"
        Me.gvColAccCommCAT.FieldName = "FundCommCat"
        Me.gvColAccCommCAT.MinWidth = 25
        Me.gvColAccCommCAT.Name = "gvColAccCommCAT"
        Me.gvColAccCommCAT.Visible = True
        Me.gvColAccCommCAT.VisibleIndex = 3
        Me.gvColAccCommCAT.Width = 94
        '
        'gcColLstLinkAgentCode
        '
        Me.gcColLstLinkAgentCode.Caption = "Last Linked Agent"
        Me.gcColLstLinkAgentCode.FieldName = "qLstLinkAgentCode"
        Me.gcColLstLinkAgentCode.MinWidth = 25
        Me.gcColLstLinkAgentCode.Name = "gcColLstLinkAgentCode"
        Me.gcColLstLinkAgentCode.Width = 94
        '
        'gvColAgentRank
        '
        Me.gvColAgentRank.Caption = "Rank Entitled"
        Me.gvColAgentRank.FieldName = "AgentRank"
        Me.gvColAgentRank.MinWidth = 25
        Me.gvColAgentRank.Name = "gvColAgentRank"
        Me.gvColAgentRank.Visible = True
        Me.gvColAgentRank.VisibleIndex = 5
        Me.gvColAgentRank.Width = 94
        '
        'gvColSubAgentRank
        '
        Me.gvColSubAgentRank.Caption = "Rank Base"
        Me.gvColSubAgentRank.FieldName = "SubAgentRank"
        Me.gvColSubAgentRank.MinWidth = 25
        Me.gvColSubAgentRank.Name = "gvColSubAgentRank"
        Me.gvColSubAgentRank.Visible = True
        Me.gvColSubAgentRank.VisibleIndex = 6
        Me.gvColSubAgentRank.Width = 94
        '
        'gvColLstLinkAgentRank
        '
        Me.gvColLstLinkAgentRank.Caption = "Rank Last Linked"
        Me.gvColLstLinkAgentRank.FieldName = "LstLinkAgentRank"
        Me.gvColLstLinkAgentRank.MinWidth = 25
        Me.gvColLstLinkAgentRank.Name = "gvColLstLinkAgentRank"
        Me.gvColLstLinkAgentRank.Width = 94
        '
        'gvAgencySharingRate
        '
        Me.gvAgencySharingRate.Caption = "Agency Sharing Rate"
        Me.gvAgencySharingRate.FieldName = "AgencySharingRate"
        Me.gvAgencySharingRate.MinWidth = 25
        Me.gvAgencySharingRate.Name = "gvAgencySharingRate"
        Me.gvAgencySharingRate.Visible = True
        Me.gvAgencySharingRate.VisibleIndex = 7
        Me.gvAgencySharingRate.Width = 94
        '
        'gvColOverrideRate
        '
        Me.gvColOverrideRate.Caption = "Override Rate"
        Me.gvColOverrideRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvColOverrideRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOverrideRate.FieldName = "OverrideRate"
        Me.gvColOverrideRate.MinWidth = 25
        Me.gvColOverrideRate.Name = "gvColOverrideRate"
        Me.gvColOverrideRate.Visible = True
        Me.gvColOverrideRate.VisibleIndex = 8
        Me.gvColOverrideRate.Width = 94
        '
        'gvColOvrCalcBasis
        '
        Me.gvColOvrCalcBasis.Caption = "Override Calc. Basis"
        Me.gvColOvrCalcBasis.FieldName = "OvrCalcBasis"
        Me.gvColOvrCalcBasis.MinWidth = 25
        Me.gvColOvrCalcBasis.Name = "gvColOvrCalcBasis"
        Me.gvColOvrCalcBasis.Width = 94
        '
        'gvColCommAssetClass
        '
        Me.gvColCommAssetClass.Caption = "Comm. Asset Class"
        Me.gvColCommAssetClass.FieldName = "qCommAssetClass"
        Me.gvColCommAssetClass.MinWidth = 25
        Me.gvColCommAssetClass.Name = "gvColCommAssetClass"
        Me.gvColCommAssetClass.Visible = True
        Me.gvColCommAssetClass.VisibleIndex = 4
        Me.gvColCommAssetClass.Width = 94
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.dtpEffectiveDate)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.TextEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.ToolStrip1)
        Me.PanelControl1.Controls.Add(Me.btnGenerate)
        Me.PanelControl1.Controls.Add(Me.CmbAgentCommCat)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.btnList)
        Me.PanelControl1.Controls.Add(Me.CmbAgentCode)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1028, 156)
        Me.PanelControl1.TabIndex = 38
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(184, 45)
        Me.dtpEffectiveDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(151, 22)
        Me.dtpEffectiveDate.TabIndex = 58
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(624, 4)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 23)
        Me.SimpleButton1.TabIndex = 57
        Me.SimpleButton1.Text = "Search"
        Me.SimpleButton1.Visible = False
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(419, 4)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TextEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.TextEdit1.Size = New System.Drawing.Size(199, 22)
        Me.TextEdit1.TabIndex = 56
        Me.TextEdit1.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(364, 7)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl4.TabIndex = 55
        Me.LabelControl4.Text = "Search :"
        Me.LabelControl4.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnDuplicate, Me.BtnExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 2)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1024, 27)
        Me.ToolStrip1.TabIndex = 54
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnNew
        '
        Me.BtnNew.ForeColor = System.Drawing.Color.Black
        Me.BtnNew.Image = CType(resources.GetObject("BtnNew.Image"), System.Drawing.Image)
        Me.BtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(63, 24)
        Me.BtnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(29, 24)
        Me.BtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'BtnEdit
        '
        Me.BtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(29, 24)
        Me.BtnEdit.Text = "Edit"
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(29, 24)
        Me.BtnDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BtnDuplicate
        '
        Me.BtnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDuplicate.Image = My.Resources.Resources.Fendaren_Duplicate_S
        Me.BtnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDuplicate.Name = "BtnDuplicate"
        Me.BtnDuplicate.Size = New System.Drawing.Size(29, 24)
        Me.BtnDuplicate.Text = "Duplicate"
        Me.BtnDuplicate.Visible = False
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = My.Resources.Resources.Generate
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGenerate.Location = New System.Drawing.Point(476, 55)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem1.Text = "Generate Agent Commission Pair"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Generate Agent Commission Pair by Agent Commission Category"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnGenerate.SuperTip = SuperToolTip1
        Me.btnGenerate.TabIndex = 7
        Me.btnGenerate.Text = "Generate"
        '
        'CmbAgentCommCat
        '
        Me.CmbAgentCommCat.Location = New System.Drawing.Point(184, 71)
        Me.CmbAgentCommCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCommCat.Name = "CmbAgentCommCat"
        Me.CmbAgentCommCat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAgentCommCat.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCommCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbAgentCommCat.Properties.DropDownRows = 8
        Me.CmbAgentCommCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentCommCat.Properties.HotTrackItems = False
        Me.CmbAgentCommCat.Properties.NullText = ""
        Me.CmbAgentCommCat.Properties.PopupWidth = 408
        Me.CmbAgentCommCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCommCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCommCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCommCat.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem2.Text = "Agent Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select Agent Code"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbAgentCommCat.SuperTip = SuperToolTip2
        Me.CmbAgentCommCat.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAgentPair.SetValidationRule(Me.CmbAgentCommCat, ConditionValidationRule1)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(27, 74)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(138, 16)
        Me.LabelControl2.TabIndex = 53
        Me.LabelControl2.Text = "Agent Comm. Category:"
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(364, 55)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem3.Text = "List Agent Account Commission Pair"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to List Agent Commission Pair by Choosen Criterias"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnList.SuperTip = SuperToolTip3
        Me.btnList.TabIndex = 6
        Me.btnList.Text = "List"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(184, 98)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 408
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem4.Text = "Agent Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Agent Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbAgentCode.SuperTip = SuperToolTip4
        Me.CmbAgentCode.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(27, 101)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl1.TabIndex = 51
        Me.LabelControl1.Text = "Agent Code:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(27, 48)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl3.TabIndex = 49
        Me.LabelControl3.Text = "Effective Date:"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(281, 66)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(199, 22)
        Me.TxtSearch.TabIndex = 32
        '
        'LblSearchLabel
        '
        Me.LblSearchLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSearchLabel.Appearance.Options.UseBackColor = True
        Me.LblSearchLabel.Location = New System.Drawing.Point(203, 72)
        Me.LblSearchLabel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSearchLabel.Name = "LblSearchLabel"
        Me.LblSearchLabel.Size = New System.Drawing.Size(72, 16)
        Me.LblSearchLabel.TabIndex = 36
        Me.LblSearchLabel.Text = "Search SDF:"
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(486, 66)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 23)
        Me.BtnSearch.TabIndex = 33
        Me.BtnSearch.Text = "Search"
        '
        'UcRAGMasterAgentHst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LblSearchLabel)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGMasterAgentHst"
        Me.Size = New System.Drawing.Size(1028, 664)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.CmbAgentCommCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAgentPair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pHeader As Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSubAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcColLstLinkAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSubAgentRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLstLinkAgentRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOverrideRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbAgentCommCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents BtnNew As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents BtnRefresh As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BtnEdit As ToolStripButton
    Friend WithEvents BtnDelete As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents BtnDuplicate As ToolStripButton
    Friend WithEvents BtnExcel As ToolStripButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents dvpAgentPair As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gvColOvrCalcBasis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCommAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAgencySharingRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAccCommCAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents gvColHistoryDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
