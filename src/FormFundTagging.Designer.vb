<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundTagging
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundTagging))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpFundAtt = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundListSelected = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCodeAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColControlPerson = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRelationship = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RICheckActive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccComboControlPerson = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFundRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFundAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.gcFundList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFund = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GCPrincipalListing = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnPrincipalRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrincipalAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gv1ColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gv1ColFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpFundAtt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundAtt.SuspendLayout()
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccComboControlPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GCPrincipalListing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCPrincipalListing.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpFundAtt
        '
        Me.grpFundAtt.Controls.Add(Me.gcFundListSelected)
        Me.grpFundAtt.Controls.Add(Me.PanelControl5)
        Me.grpFundAtt.Controls.Add(Me.gcFundList)
        Me.grpFundAtt.Controls.Add(Me.PanelControl2)
        Me.grpFundAtt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundAtt.Enabled = False
        Me.grpFundAtt.Location = New System.Drawing.Point(0, 0)
        Me.grpFundAtt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFundAtt.Name = "grpFundAtt"
        Me.grpFundAtt.Size = New System.Drawing.Size(1138, 678)
        Me.grpFundAtt.TabIndex = 27
        '
        'gcFundListSelected
        '
        Me.gcFundListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.gcFundListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundListSelected.Location = New System.Drawing.Point(517, 55)
        Me.gcFundListSelected.MainView = Me.GridViewFundSelected
        Me.gcFundListSelected.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundListSelected.Name = "gcFundListSelected"
        Me.gcFundListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RICheckActive, Me.gccComboControlPerson})
        Me.gcFundListSelected.Size = New System.Drawing.Size(619, 621)
        Me.gcFundListSelected.TabIndex = 25
        Me.gcFundListSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundSelected})
        '
        'GridViewFundSelected
        '
        Me.GridViewFundSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCodeAdded, Me.gvColControlPerson, Me.gvColRank, Me.gvCol, Me.gvColRelationship})
        Me.GridViewFundSelected.DetailHeight = 431
        Me.GridViewFundSelected.GridControl = Me.gcFundListSelected
        Me.GridViewFundSelected.Name = "GridViewFundSelected"
        Me.GridViewFundSelected.OptionsCustomization.AllowSort = False
        Me.GridViewFundSelected.OptionsFind.AlwaysVisible = True
        Me.GridViewFundSelected.OptionsView.ShowGroupPanel = False
        '
        'gvColFundCodeAdded
        '
        Me.gvColFundCodeAdded.Caption = "Fund Code"
        Me.gvColFundCodeAdded.FieldName = "qFundCode"
        Me.gvColFundCodeAdded.MinWidth = 23
        Me.gvColFundCodeAdded.Name = "gvColFundCodeAdded"
        Me.gvColFundCodeAdded.OptionsColumn.AllowEdit = False
        Me.gvColFundCodeAdded.Visible = True
        Me.gvColFundCodeAdded.VisibleIndex = 0
        Me.gvColFundCodeAdded.Width = 138
        '
        'gvColControlPerson
        '
        Me.gvColControlPerson.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColControlPerson.AppearanceCell.Options.UseBackColor = True
        Me.gvColControlPerson.Caption = "Control Person"
        Me.gvColControlPerson.FieldName = "ControlPerson"
        Me.gvColControlPerson.MinWidth = 23
        Me.gvColControlPerson.Name = "gvColControlPerson"
        Me.gvColControlPerson.Visible = True
        Me.gvColControlPerson.VisibleIndex = 1
        Me.gvColControlPerson.Width = 133
        '
        'gvColRank
        '
        Me.gvColRank.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColRank.AppearanceCell.Options.UseBackColor = True
        Me.gvColRank.Caption = "Rank"
        Me.gvColRank.FieldName = "Rank"
        Me.gvColRank.MinWidth = 25
        Me.gvColRank.Name = "gvColRank"
        Me.gvColRank.Visible = True
        Me.gvColRank.VisibleIndex = 2
        Me.gvColRank.Width = 109
        '
        'gvCol
        '
        Me.gvCol.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvCol.AppearanceCell.Options.UseBackColor = True
        Me.gvCol.Caption = "Beneficial"
        Me.gvCol.FieldName = "BeneficialFlag"
        Me.gvCol.MinWidth = 25
        Me.gvCol.Name = "gvCol"
        Me.gvCol.Visible = True
        Me.gvCol.VisibleIndex = 3
        Me.gvCol.Width = 83
        '
        'gvColRelationship
        '
        Me.gvColRelationship.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColRelationship.AppearanceCell.Options.UseBackColor = True
        Me.gvColRelationship.Caption = "Relationship"
        Me.gvColRelationship.FieldName = "Relationship"
        Me.gvColRelationship.MinWidth = 25
        Me.gvColRelationship.Name = "gvColRelationship"
        Me.gvColRelationship.Visible = True
        Me.gvColRelationship.VisibleIndex = 4
        Me.gvColRelationship.Width = 142
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RICheckActive
        '
        Me.RICheckActive.AutoHeight = False
        Me.RICheckActive.Caption = "Check"
        Me.RICheckActive.Name = "RICheckActive"
        '
        'gccComboControlPerson
        '
        Me.gccComboControlPerson.AutoHeight = False
        Me.gccComboControlPerson.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccComboControlPerson.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.gccComboControlPerson.Name = "gccComboControlPerson"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnFundRemove)
        Me.PanelControl5.Controls.Add(Me.btnFundAdd)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(459, 55)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(58, 621)
        Me.PanelControl5.TabIndex = 22
        '
        'btnFundRemove
        '
        Me.btnFundRemove.ImageOptions.Image = CType(resources.GetObject("btnFundRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFundRemove.Location = New System.Drawing.Point(6, 209)
        Me.btnFundRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFundRemove.Name = "btnFundRemove"
        Me.btnFundRemove.Size = New System.Drawing.Size(47, 49)
        ToolTipTitleItem1.Text = "Remove"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Remove Fund Group from List"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnFundRemove.SuperTip = SuperToolTip1
        Me.btnFundRemove.TabIndex = 3
        Me.btnFundRemove.Text = "ight"
        '
        'btnFundAdd
        '
        Me.btnFundAdd.ImageOptions.Image = CType(resources.GetObject("btnFundAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFundAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFundAdd.Location = New System.Drawing.Point(6, 152)
        Me.btnFundAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFundAdd.Name = "btnFundAdd"
        Me.btnFundAdd.Size = New System.Drawing.Size(47, 49)
        ToolTipTitleItem2.Text = "Add"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Add Fund Group to List"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnFundAdd.SuperTip = SuperToolTip2
        Me.btnFundAdd.TabIndex = 2
        Me.btnFundAdd.Text = "ight"
        '
        'gcFundList
        '
        Me.gcFundList.Dock = System.Windows.Forms.DockStyle.Left
        '
        '
        '
        Me.gcFundList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundList.Location = New System.Drawing.Point(2, 55)
        Me.gcFundList.MainView = Me.GridViewFund
        Me.gcFundList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundList.Name = "gcFundList"
        Me.gcFundList.Size = New System.Drawing.Size(457, 621)
        Me.gcFundList.TabIndex = 23
        Me.gcFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFund, Me.GridView2})
        '
        'GridViewFund
        '
        Me.GridViewFund.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColFundName})
        Me.GridViewFund.DetailHeight = 431
        Me.GridViewFund.GridControl = Me.gcFundList
        Me.GridViewFund.Name = "GridViewFund"
        Me.GridViewFund.OptionsBehavior.Editable = False
        Me.GridViewFund.OptionsCustomization.AllowGroup = False
        Me.GridViewFund.OptionsFind.AlwaysVisible = True
        Me.GridViewFund.OptionsView.ColumnAutoWidth = False
        Me.GridViewFund.OptionsView.ShowGroupPanel = False
        Me.GridViewFund.OptionsView.ShowIndicator = False
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 23
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 87
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "Fund Name"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 23
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowEdit = False
        Me.gvColFundName.OptionsColumn.AllowFocus = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 1
        Me.gvColFundName.Width = 87
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 431
        Me.GridView2.GridControl = Me.gcFundList
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1134, 27)
        Me.PanelControl2.TabIndex = 24
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(6, 7)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl8.TabIndex = 2
        Me.LabelControl8.Text = "Available Port. Fund(s)"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(493, 8)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(171, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "Current Selected Port. Fund(s)"
        '
        'GCPrincipalListing
        '
        Me.GCPrincipalListing.Controls.Add(Me.GroupControl1)
        Me.GCPrincipalListing.Controls.Add(Me.BtnSave)
        Me.GCPrincipalListing.Controls.Add(Me.CmbFundCode)
        Me.GCPrincipalListing.Controls.Add(Me.LblFundCode)
        Me.GCPrincipalListing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCPrincipalListing.Location = New System.Drawing.Point(0, 0)
        Me.GCPrincipalListing.Name = "GCPrincipalListing"
        Me.GCPrincipalListing.Size = New System.Drawing.Size(1138, 678)
        Me.GCPrincipalListing.TabIndex = 28
        Me.GCPrincipalListing.Text = "GCPrincipalListing"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.GridControl2)
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Enabled = False
        Me.GroupControl1.Location = New System.Drawing.Point(2, 98)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1130, 572)
        Me.GroupControl1.TabIndex = 132
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(517, 55)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemComboBox1})
        Me.GridControl1.Size = New System.Drawing.Size(611, 515)
        Me.GridControl1.TabIndex = 25
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Principal"
        Me.GridColumn1.FieldName = "Principal"
        Me.GridColumn1.MinWidth = 23
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 138
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColumn2.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn2.Caption = "Control Person"
        Me.GridColumn2.FieldName = "ControlPerson"
        Me.GridColumn2.MinWidth = 23
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 133
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Rank"
        Me.GridColumn3.FieldName = "Rank"
        Me.GridColumn3.MinWidth = 25
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 109
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColumn4.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn4.Caption = "Beneficial"
        Me.GridColumn4.FieldName = "BeneficialFlag"
        Me.GridColumn4.MinWidth = 25
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 83
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GridColumn5.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn5.Caption = "Relationship"
        Me.GridColumn5.FieldName = "Relationship"
        Me.GridColumn5.MinWidth = 25
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 142
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnPrincipalRemove)
        Me.PanelControl1.Controls.Add(Me.btnPrincipalAdd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(459, 55)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(58, 515)
        Me.PanelControl1.TabIndex = 22
        '
        'btnPrincipalRemove
        '
        Me.btnPrincipalRemove.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrincipalRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrincipalRemove.Location = New System.Drawing.Point(6, 209)
        Me.btnPrincipalRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrincipalRemove.Name = "btnPrincipalRemove"
        Me.btnPrincipalRemove.Size = New System.Drawing.Size(47, 49)
        ToolTipTitleItem3.Text = "Remove"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Remove Fund Group from List"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnPrincipalRemove.SuperTip = SuperToolTip3
        Me.btnPrincipalRemove.TabIndex = 3
        Me.btnPrincipalRemove.Text = "ight"
        '
        'btnPrincipalAdd
        '
        Me.btnPrincipalAdd.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrincipalAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrincipalAdd.Location = New System.Drawing.Point(6, 152)
        Me.btnPrincipalAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrincipalAdd.Name = "btnPrincipalAdd"
        Me.btnPrincipalAdd.Size = New System.Drawing.Size(47, 49)
        ToolTipTitleItem4.Text = "Add"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Add Fund Group to List"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnPrincipalAdd.SuperTip = SuperToolTip4
        Me.btnPrincipalAdd.TabIndex = 2
        Me.btnPrincipalAdd.Text = "ight"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Left
        '
        '
        '
        Me.GridControl2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.Location = New System.Drawing.Point(2, 55)
        Me.GridControl2.MainView = Me.GridView3
        Me.GridControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(457, 515)
        Me.GridControl2.TabIndex = 23
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3, Me.GridView4})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gv1ColFundCode, Me.gv1ColFirstName})
        Me.GridView3.DetailHeight = 431
        Me.GridView3.GridControl = Me.GridControl2
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsCustomization.AllowGroup = False
        Me.GridView3.OptionsFind.AlwaysVisible = True
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        '
        'gv1ColFundCode
        '
        Me.gv1ColFundCode.Caption = "Principal"
        Me.gv1ColFundCode.FieldName = "Principal"
        Me.gv1ColFundCode.MinWidth = 23
        Me.gv1ColFundCode.Name = "gv1ColFundCode"
        Me.gv1ColFundCode.OptionsColumn.AllowEdit = False
        Me.gv1ColFundCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gv1ColFundCode.Visible = True
        Me.gv1ColFundCode.VisibleIndex = 0
        Me.gv1ColFundCode.Width = 87
        '
        'gv1ColFirstName
        '
        Me.gv1ColFirstName.Caption = "First Name"
        Me.gv1ColFirstName.FieldName = "Firstname"
        Me.gv1ColFirstName.MinWidth = 23
        Me.gv1ColFirstName.Name = "gv1ColFirstName"
        Me.gv1ColFirstName.OptionsColumn.AllowEdit = False
        Me.gv1ColFirstName.OptionsColumn.AllowFocus = False
        Me.gv1ColFirstName.Visible = True
        Me.gv1ColFirstName.VisibleIndex = 1
        Me.gv1ColFirstName.Width = 87
        '
        'GridView4
        '
        Me.GridView4.DetailHeight = 431
        Me.GridView4.GridControl = Me.GridControl2
        Me.GridView4.Name = "GridView4"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1126, 27)
        Me.PanelControl3.TabIndex = 24
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 7)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Available Principal(s)"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(493, 8)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Current Selected Principal(s)"
        '
        'BtnSave
        '
        Me.BtnSave.ImageOptions.Image = CType(resources.GetObject("BtnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSave.Location = New System.Drawing.Point(400, 35)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 49)
        Me.BtnSave.TabIndex = 131
        Me.BtnSave.Text = "BtnSave"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(152, 43)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(233, 22)
        Me.CmbFundCode.TabIndex = 129
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(24, 46)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(73, 16)
        Me.LblFundCode.TabIndex = 130
        Me.LblFundCode.Text = "LblFundCode"
        '
        'FormFundTagging
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1138, 678)
        Me.Controls.Add(Me.GCPrincipalListing)
        Me.Controls.Add(Me.grpFundAtt)
        Me.Name = "FormFundTagging"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormFundTagging"
        CType(Me.grpFundAtt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundAtt.ResumeLayout(False)
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccComboControlPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.GCPrincipalListing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GCPrincipalListing.ResumeLayout(False)
        Me.GCPrincipalListing.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpFundAtt As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFundListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCodeAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColControlPerson As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRelationship As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RICheckActive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccComboControlPerson As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnFundRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFundAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFund As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GCPrincipalListing As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrincipalRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrincipalAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gv1ColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gv1ColFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
