<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRAGAgentMasterSpecialSdf
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGAgentMasterSpecialSdf))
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAccountComCat = New FendarenControls.FendarenLookUpEdit()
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
        Me.CmbAgentCommCat = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbBaseAgent = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LblSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.dvpAgentPair = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.gvColCommAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSubAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundCommCAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAgencySharingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOverrideRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColOvrCalcBasis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CmbAccountComCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.CmbAgentCommCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBaseAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAgentPair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.CmbAccountComCat)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.TextEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.ToolStrip1)
        Me.PanelControl1.Controls.Add(Me.CmbAgentCommCat)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.btnList)
        Me.PanelControl1.Controls.Add(Me.CmbBaseAgent)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 65)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1057, 165)
        Me.PanelControl1.TabIndex = 44
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(22, 85)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl3.TabIndex = 59
        Me.LabelControl3.Text = "Agent Code:"
        '
        'CmbAccountComCat
        '
        Me.CmbAccountComCat.Location = New System.Drawing.Point(179, 109)
        Me.CmbAccountComCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAccountComCat.Name = "CmbAccountComCat"
        Me.CmbAccountComCat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAccountComCat.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAccountComCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbAccountComCat.Properties.DropDownRows = 8
        Me.CmbAccountComCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAccountComCat.Properties.HotTrackItems = False
        Me.CmbAccountComCat.Properties.NullText = ""
        Me.CmbAccountComCat.Properties.PopupWidth = 408
        Me.CmbAccountComCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAccountComCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbAccountComCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAccountComCat.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem1.Text = "Account Commission Category"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please Select Account Commission Category"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbAccountComCat.SuperTip = SuperToolTip1
        Me.CmbAccountComCat.TabIndex = 58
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
        Me.ToolStrip1.Size = New System.Drawing.Size(1053, 27)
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
        'CmbAgentCommCat
        '
        Me.CmbAgentCommCat.Location = New System.Drawing.Point(179, 52)
        Me.CmbAgentCommCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCommCat.Name = "CmbAgentCommCat"
        Me.CmbAgentCommCat.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAgentCommCat.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCommCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbAgentCommCat.Properties.DropDownRows = 8
        Me.CmbAgentCommCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCommCat.Properties.HotTrackItems = False
        Me.CmbAgentCommCat.Properties.NullText = ""
        Me.CmbAgentCommCat.Properties.PopupWidth = 408
        Me.CmbAgentCommCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentCommCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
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
        Me.LabelControl2.Location = New System.Drawing.Point(22, 55)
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
        Me.btnList.Location = New System.Drawing.Point(370, 61)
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
        'CmbBaseAgent
        '
        Me.CmbBaseAgent.Location = New System.Drawing.Point(179, 79)
        Me.CmbBaseAgent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbBaseAgent.Name = "CmbBaseAgent"
        Me.CmbBaseAgent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbBaseAgent.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBaseAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbBaseAgent.Properties.DropDownRows = 8
        Me.CmbBaseAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBaseAgent.Properties.HotTrackItems = False
        Me.CmbBaseAgent.Properties.NullText = ""
        Me.CmbBaseAgent.Properties.PopupWidth = 408
        Me.CmbBaseAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbBaseAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbBaseAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBaseAgent.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem4.Text = "Agent Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Agent Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbBaseAgent.SuperTip = SuperToolTip4
        Me.CmbBaseAgent.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 112)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(150, 16)
        Me.LabelControl1.TabIndex = 51
        Me.LabelControl1.Text = "Account Comm. Category:"
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(486, 66)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 23)
        Me.BtnSearch.TabIndex = 40
        Me.BtnSearch.Text = "Search"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(281, 66)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(199, 22)
        Me.TxtSearch.TabIndex = 39
        '
        'LblSearchLabel
        '
        Me.LblSearchLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSearchLabel.Appearance.Options.UseBackColor = True
        Me.LblSearchLabel.Location = New System.Drawing.Point(203, 72)
        Me.LblSearchLabel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSearchLabel.Name = "LblSearchLabel"
        Me.LblSearchLabel.Size = New System.Drawing.Size(72, 16)
        Me.LblSearchLabel.TabIndex = 43
        Me.LblSearchLabel.Text = "Search SDF:"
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
        Me.pHeader.Size = New System.Drawing.Size(1057, 65)
        Me.pHeader.TabIndex = 42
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
        Me.LblHeaderDesc.Size = New System.Drawing.Size(283, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Master Agent Pair Special Maintenance Screen"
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
        Me.LblHeader.Size = New System.Drawing.Size(251, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Master Agent Pair Special SDF"
        '
        'gvColCommAssetClass
        '
        Me.gvColCommAssetClass.Caption = "Comm. Asset Class"
        Me.gvColCommAssetClass.FieldName = "qCommAssetClass"
        Me.gvColCommAssetClass.MinWidth = 25
        Me.gvColCommAssetClass.Name = "gvColCommAssetClass"
        Me.gvColCommAssetClass.Visible = True
        Me.gvColCommAssetClass.VisibleIndex = 1
        Me.gvColCommAssetClass.Width = 94
        '
        'Grid_View
        '
        Me.Grid_View.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Grid_View.Appearance.GroupRow.Options.UseBackColor = True
        Me.Grid_View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColAgentCode, Me.gvColSubAgentCode, Me.gvFundCommCAT, Me.gvAgencySharingRate, Me.gvColOverrideRate, Me.gvColOvrCalcBasis, Me.gvColCommAssetClass})
        Me.Grid_View.DetailHeight = 431
        Me.Grid_View.GridControl = Me.Grid_Data
        Me.Grid_View.Name = "Grid_View"
        Me.Grid_View.OptionsBehavior.Editable = False
        '
        'gvColAgentCode
        '
        Me.gvColAgentCode.Caption = "Entitled Agent"
        Me.gvColAgentCode.FieldName = "qAgentCode"
        Me.gvColAgentCode.MinWidth = 23
        Me.gvColAgentCode.Name = "gvColAgentCode"
        Me.gvColAgentCode.Visible = True
        Me.gvColAgentCode.VisibleIndex = 2
        Me.gvColAgentCode.Width = 87
        '
        'gvColSubAgentCode
        '
        Me.gvColSubAgentCode.Caption = "Base Agent"
        Me.gvColSubAgentCode.FieldName = "qSubAgentCode"
        Me.gvColSubAgentCode.MinWidth = 25
        Me.gvColSubAgentCode.Name = "gvColSubAgentCode"
        Me.gvColSubAgentCode.Visible = True
        Me.gvColSubAgentCode.VisibleIndex = 3
        Me.gvColSubAgentCode.Width = 94
        '
        'gvFundCommCAT
        '
        Me.gvFundCommCAT.Caption = "Account Comm CAT"
        Me.gvFundCommCAT.FieldName = "FundCommCat"
        Me.gvFundCommCAT.MinWidth = 25
        Me.gvFundCommCAT.Name = "gvFundCommCAT"
        Me.gvFundCommCAT.Visible = True
        Me.gvFundCommCAT.VisibleIndex = 0
        Me.gvFundCommCAT.Width = 94
        '
        'gvAgencySharingRate
        '
        Me.gvAgencySharingRate.Caption = "Agency Sharing Rate"
        Me.gvAgencySharingRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvAgencySharingRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvAgencySharingRate.FieldName = "AgencySharingRate"
        Me.gvAgencySharingRate.MinWidth = 25
        Me.gvAgencySharingRate.Name = "gvAgencySharingRate"
        Me.gvAgencySharingRate.Visible = True
        Me.gvAgencySharingRate.VisibleIndex = 4
        Me.gvAgencySharingRate.Width = 94
        '
        'gvColOverrideRate
        '
        Me.gvColOverrideRate.Caption = "Sharing Rate"
        Me.gvColOverrideRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gvColOverrideRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColOverrideRate.FieldName = "OverrideRate"
        Me.gvColOverrideRate.MinWidth = 25
        Me.gvColOverrideRate.Name = "gvColOverrideRate"
        Me.gvColOverrideRate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OverrideRate", "{0:#,##0.00%;(#,##0.00)%;0.00%}")})
        Me.gvColOverrideRate.Visible = True
        Me.gvColOverrideRate.VisibleIndex = 5
        Me.gvColOverrideRate.Width = 94
        '
        'gvColOvrCalcBasis
        '
        Me.gvColOvrCalcBasis.Caption = "Calc. Basis"
        Me.gvColOvrCalcBasis.FieldName = "OvrCalcBasis"
        Me.gvColOvrCalcBasis.MinWidth = 25
        Me.gvColOvrCalcBasis.Name = "gvColOvrCalcBasis"
        Me.gvColOvrCalcBasis.Visible = True
        Me.gvColOvrCalcBasis.VisibleIndex = 6
        Me.gvColOvrCalcBasis.Width = 94
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 230)
        Me.Grid_Data.MainView = Me.Grid_View
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.Size = New System.Drawing.Size(1057, 454)
        Me.Grid_Data.TabIndex = 41
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_View})
        '
        'UcRAGAgentMasterSpecialSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LblSearchLabel)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGAgentMasterSpecialSdf"
        Me.Size = New System.Drawing.Size(1057, 684)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.CmbAccountComCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.CmbAgentCommCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBaseAgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAgentPair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents CmbAgentCommCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpAgentPair As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbBaseAgent As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pHeader As Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColCommAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Grid_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSubAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundCommCAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvAgencySharingRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOverrideRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColOvrCalcBasis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAccountComCat As FendarenControls.FendarenLookUpEdit
End Class
