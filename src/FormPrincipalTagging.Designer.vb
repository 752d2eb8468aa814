Imports DevExpress.XtraEditors.Repository
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPrincipalTagging
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrincipalTagging))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbPrincipalCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblPrincipalCode = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gccComboControlPerson = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.grpFundAtt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundAtt.SuspendLayout()
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.gcFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GCPrincipalListing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCPrincipalListing.SuspendLayout()
        CType(Me.CmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gccComboControlPerson, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.grpFundAtt.Size = New System.Drawing.Size(1130, 468)
        Me.grpFundAtt.TabIndex = 1
        '
        'gcFundListSelected
        '
        Me.gcFundListSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundListSelected.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundListSelected.Location = New System.Drawing.Point(517, 55)
        Me.gcFundListSelected.MainView = Me.GridViewFundSelected
        Me.gcFundListSelected.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundListSelected.Name = "gcFundListSelected"
        Me.gcFundListSelected.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RICheckActive, Me.gccComboControlPerson})
        Me.gcFundListSelected.Size = New System.Drawing.Size(611, 411)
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
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.btnFundRemove)
        Me.PanelControl5.Controls.Add(Me.btnFundAdd)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(459, 55)
        Me.PanelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(58, 411)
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
        Me.gcFundList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundList.Location = New System.Drawing.Point(2, 55)
        Me.gcFundList.MainView = Me.GridViewFund
        Me.gcFundList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFundList.Name = "gcFundList"
        Me.gcFundList.Size = New System.Drawing.Size(457, 411)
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
        Me.PanelControl2.Size = New System.Drawing.Size(1126, 27)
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
        Me.GCPrincipalListing.Controls.Add(Me.BtnSave)
        Me.GCPrincipalListing.Controls.Add(Me.CmbPrincipalCode)
        Me.GCPrincipalListing.Controls.Add(Me.LblPrincipalCode)
        Me.GCPrincipalListing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCPrincipalListing.Location = New System.Drawing.Point(0, 0)
        Me.GCPrincipalListing.Name = "GCPrincipalListing"
        Me.GCPrincipalListing.Size = New System.Drawing.Size(1130, 87)
        Me.GCPrincipalListing.TabIndex = 26
        Me.GCPrincipalListing.Text = "GCPrincipalListing"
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
        'CmbPrincipalCode
        '
        Me.CmbPrincipalCode.Location = New System.Drawing.Point(152, 43)
        Me.CmbPrincipalCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbPrincipalCode.Name = "CmbPrincipalCode"
        Me.CmbPrincipalCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPrincipalCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPrincipalCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbPrincipalCode.Properties.DropDownRows = 8
        Me.CmbPrincipalCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbPrincipalCode.Properties.HotTrackItems = False
        Me.CmbPrincipalCode.Properties.NullText = ""
        Me.CmbPrincipalCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPrincipalCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPrincipalCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPrincipalCode.Size = New System.Drawing.Size(233, 22)
        Me.CmbPrincipalCode.TabIndex = 129
        '
        'LblPrincipalCode
        '
        Me.LblPrincipalCode.Location = New System.Drawing.Point(24, 46)
        Me.LblPrincipalCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPrincipalCode.Name = "LblPrincipalCode"
        Me.LblPrincipalCode.Size = New System.Drawing.Size(93, 16)
        Me.LblPrincipalCode.TabIndex = 130
        Me.LblPrincipalCode.Text = "LblPrincipalCode"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GCPrincipalListing)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpFundAtt)
        Me.SplitContainer1.Size = New System.Drawing.Size(1130, 559)
        Me.SplitContainer1.SplitterDistance = 87
        Me.SplitContainer1.TabIndex = 27
        '
        'gccComboControlPerson
        '
        Me.gccComboControlPerson.AutoHeight = False
        Me.gccComboControlPerson.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccComboControlPerson.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.gccComboControlPerson.Name = "gccComboControlPerson"
        '
        'FormPrincipalTagging
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1130, 559)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "FormPrincipalTagging"
        Me.Text = "FormPrincipalTagging"
        CType(Me.grpFundAtt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundAtt.ResumeLayout(False)
        CType(Me.gcFundListSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICheckActive, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.CmbPrincipalCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gccComboControlPerson, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpFundAtt As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFundListSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCodeAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColControlPerson As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RICheckActive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFund As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GCPrincipalListing As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents CmbPrincipalCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblPrincipalCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRelationship As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFundRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFundAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccComboControlPerson As RepositoryItemComboBox
End Class
