<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFWDCurHedgeRatio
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
        Me.components = New System.ComponentModel.Container()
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lbFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcHedgeRatio = New DevExpress.XtraGrid.GridControl()
        Me.gcHedgeRatioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HedgeCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbHedgeCurrency = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MinHedgeRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaxHedgeRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.dvpFundSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcHedgeRatio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcHedgeRatioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHedgeCurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFundSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LbSubTitle)
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(680, 65)
        Me.Panel1.TabIndex = 53
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Icon_Setting
        Me.PictureBox1.Location = New System.Drawing.Point(29, 6)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 49)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(83, 36)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(149, 19)
        Me.LbSubTitle.TabIndex = 4
        Me.LbSubTitle.Text = "fCurrency Hedge Ratio"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(82, 6)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(154, 28)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "fRadar PortFolio"
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.BtnSearch)
        Me.grpFilter.Controls.Add(Me.lbFundCode)
        Me.grpFilter.Controls.Add(Me.CmbFundCode)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 65)
        Me.grpFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(680, 146)
        Me.grpFilter.TabIndex = 54
        Me.grpFilter.Text = "fCurrency Hedge Ratio Details"
        '
        'BtnSearch
        '
        Me.BtnSearch.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(532, 47)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(117, 69)
        ToolTipTitleItem1.Text = "Search" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Search and List Price Data By Selected Date Range."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnSearch.SuperTip = SuperToolTip1
        Me.BtnSearch.TabIndex = 4
        Me.BtnSearch.Text = "S&earch"
        '
        'lbFundCode
        '
        Me.lbFundCode.Location = New System.Drawing.Point(86, 68)
        Me.lbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbFundCode.Name = "lbFundCode"
        Me.lbFundCode.Size = New System.Drawing.Size(66, 16)
        Me.lbFundCode.TabIndex = 25
        Me.lbFundCode.Text = "Fund Code:"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(203, 64)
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
        Me.CmbFundCode.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem2.Text = "Stock Code"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Option-1. Key in Stock Code and Press Enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Option-2. Click the ... " & _
    "for Stock List."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CmbFundCode.SuperTip = SuperToolTip2
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpFundSearch.SetValidationRule(Me.CmbFundCode, ConditionValidationRule1)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 490)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(680, 55)
        Me.PanelControl1.TabIndex = 57
        '
        'BtnSave
        '
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.Location = New System.Drawing.Point(532, 6)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(117, 44)
        ToolTipTitleItem3.Text = "Save"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click To Save Current Price Upload Source."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnSave.SuperTip = SuperToolTip3
        Me.BtnSave.TabIndex = 7
        Me.BtnSave.Text = "&Save"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gcHedgeRatio)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 211)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(680, 279)
        Me.PanelControl2.TabIndex = 58
        '
        'gcHedgeRatio
        '
        Me.gcHedgeRatio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHedgeRatio.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcHedgeRatio.Location = New System.Drawing.Point(2, 2)
        Me.gcHedgeRatio.MainView = Me.gcHedgeRatioView
        Me.gcHedgeRatio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcHedgeRatio.Name = "gcHedgeRatio"
        Me.gcHedgeRatio.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.cmbHedgeCurrency})
        Me.gcHedgeRatio.Size = New System.Drawing.Size(676, 275)
        Me.gcHedgeRatio.TabIndex = 54
        Me.gcHedgeRatio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcHedgeRatioView})
        '
        'gcHedgeRatioView
        '
        Me.gcHedgeRatioView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.qFundCode, Me.HedgeCurrency, Me.MinHedgeRatio, Me.MaxHedgeRatio, Me.gvColDelete})
        Me.gcHedgeRatioView.GridControl = Me.gcHedgeRatio
        Me.gcHedgeRatioView.Name = "gcHedgeRatioView"
        Me.gcHedgeRatioView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcHedgeRatioView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcHedgeRatioView.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcHedgeRatioView.OptionsCustomization.AllowSort = False
        Me.gcHedgeRatioView.OptionsDetail.AllowExpandEmptyDetails = True
        Me.gcHedgeRatioView.OptionsView.ShowGroupPanel = False
        Me.gcHedgeRatioView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'qFundCode
        '
        Me.qFundCode.Caption = "Fund Code"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 0
        Me.qFundCode.Width = 150
        '
        'HedgeCurrency
        '
        Me.HedgeCurrency.Caption = "Hedge Currency"
        Me.HedgeCurrency.ColumnEdit = Me.cmbHedgeCurrency
        Me.HedgeCurrency.FieldName = "HedgeCurrency"
        Me.HedgeCurrency.Name = "HedgeCurrency"
        Me.HedgeCurrency.Visible = True
        Me.HedgeCurrency.VisibleIndex = 1
        Me.HedgeCurrency.Width = 102
        '
        'cmbHedgeCurrency
        '
        Me.cmbHedgeCurrency.AutoHeight = False
        Me.cmbHedgeCurrency.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbHedgeCurrency.Name = "cmbHedgeCurrency"
        Me.cmbHedgeCurrency.NullText = ""
        '
        'MinHedgeRatio
        '
        Me.MinHedgeRatio.Caption = "Min. Hedge Ratio (%)"
        Me.MinHedgeRatio.FieldName = "MinHedgeRatio"
        Me.MinHedgeRatio.Name = "MinHedgeRatio"
        Me.MinHedgeRatio.Visible = True
        Me.MinHedgeRatio.VisibleIndex = 2
        Me.MinHedgeRatio.Width = 175
        '
        'MaxHedgeRatio
        '
        Me.MaxHedgeRatio.Caption = "Max. Hedge Ratio (%)"
        Me.MaxHedgeRatio.FieldName = "MaxHedgeRatio"
        Me.MaxHedgeRatio.Name = "MaxHedgeRatio"
        Me.MaxHedgeRatio.Visible = True
        Me.MaxHedgeRatio.VisibleIndex = 3
        Me.MaxHedgeRatio.Width = 136
        '
        'gvColDelete
        '
        Me.gvColDelete.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvColDelete.Name = "gvColDelete"
        Me.gvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColDelete.Visible = True
        Me.gvColDelete.VisibleIndex = 4
        Me.gvColDelete.Width = 30
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        ToolTipTitleItem4.Text = "Delete"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click To Delete Selected Record."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, DevExpress.XtraEditors.ImageLocation.TopLeft, My.Resources.Resources.Fendaren_Delete_S, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip4, False)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'FormFWDCurHedgeRatio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 545)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFWDCurHedgeRatio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Currency Hedge Ratio"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcHedgeRatio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcHedgeRatioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHedgeCurrency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFundSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcHedgeRatio As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcHedgeRatioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents qFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HedgeCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbHedgeCurrency As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents MinHedgeRatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents dvpFundSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents MaxHedgeRatio As DevExpress.XtraGrid.Columns.GridColumn
End Class
