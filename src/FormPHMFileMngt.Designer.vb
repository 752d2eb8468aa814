<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPHMFileMngt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPHMFileMngt))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUndo = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnArchive = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridBroker = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBroker = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColBICCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemBtnAction = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemBtnAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnRefresh)
        Me.PanelControl1.Controls.Add(Me.BtnUndo)
        Me.PanelControl1.Controls.Add(Me.BtnArchive)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 289)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(565, 66)
        Me.PanelControl1.TabIndex = 0
        '
        'BtnRefresh
        '
        Me.BtnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnRefresh.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnRefresh.ImageOptions.Image = CType(resources.GetObject("BtnRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnRefresh.Location = New System.Drawing.Point(338, 2)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(75, 62)
        Me.BtnRefresh.TabIndex = 1
        Me.BtnRefresh.Text = "BtnRefresh"
        '
        'BtnUndo
        '
        Me.BtnUndo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnUndo.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUndo.ImageOptions.Image = CType(resources.GetObject("BtnUndo.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUndo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnUndo.Location = New System.Drawing.Point(413, 2)
        Me.BtnUndo.Name = "BtnUndo"
        Me.BtnUndo.Size = New System.Drawing.Size(75, 62)
        Me.BtnUndo.TabIndex = 2
        Me.BtnUndo.Text = "BtnUndo"
        '
        'BtnArchive
        '
        Me.BtnArchive.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnArchive.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnArchive.ImageOptions.Image = CType(resources.GetObject("BtnArchieve.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnArchive.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnArchive.Location = New System.Drawing.Point(488, 2)
        Me.BtnArchive.Name = "BtnArchive"
        Me.BtnArchive.Size = New System.Drawing.Size(75, 62)
        Me.BtnArchive.TabIndex = 3
        Me.BtnArchive.Text = "BtnArchive"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridBroker)
        Me.PanelControl2.Controls.Add(Me.PnHeader)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(565, 289)
        Me.PanelControl2.TabIndex = 1
        '
        'GridBroker
        '
        Me.GridBroker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBroker.Location = New System.Drawing.Point(2, 52)
        Me.GridBroker.MainView = Me.GridViewBroker
        Me.GridBroker.Name = "GridBroker"
        Me.GridBroker.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemBtnAction})
        Me.GridBroker.Size = New System.Drawing.Size(561, 235)
        Me.GridBroker.TabIndex = 2
        Me.GridBroker.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBroker})
        '
        'GridViewBroker
        '
        Me.GridViewBroker.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBICCode, Me.gvColCPCode, Me.gvColFileName})
        GridFormatRule1.Name = "FileStatus_Ready"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Ready"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "FileStatus_Missing"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Pending"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Name = "FileStatus_Matched"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.SkyBlue
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "Matched"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.GridViewBroker.FormatRules.Add(GridFormatRule1)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule2)
        Me.GridViewBroker.FormatRules.Add(GridFormatRule3)
        Me.GridViewBroker.GridControl = Me.GridBroker
        Me.GridViewBroker.Name = "GridViewBroker"
        Me.GridViewBroker.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewBroker.OptionsBehavior.Editable = False
        Me.GridViewBroker.OptionsBehavior.ReadOnly = True
        Me.GridViewBroker.OptionsCustomization.AllowFilter = False
        Me.GridViewBroker.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewBroker.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.GridViewBroker.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewBroker.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewBroker.OptionsSelection.MultiSelect = True
        Me.GridViewBroker.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridViewBroker.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBroker.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewBroker.OptionsView.ColumnAutoWidth = False
        Me.GridViewBroker.OptionsView.ShowGroupedColumns = True
        Me.GridViewBroker.OptionsView.ShowGroupPanel = False
        '
        'gvColBICCode
        '
        Me.gvColBICCode.Caption = "gvColBICCode"
        Me.gvColBICCode.FieldName = "BICCode"
        Me.gvColBICCode.Name = "gvColBICCode"
        Me.gvColBICCode.Visible = True
        Me.gvColBICCode.VisibleIndex = 1
        '
        'gvColCPCode
        '
        Me.gvColCPCode.Caption = "gvColCPCode"
        Me.gvColCPCode.FieldName = "qCPCode"
        Me.gvColCPCode.Name = "gvColCPCode"
        Me.gvColCPCode.Visible = True
        Me.gvColCPCode.VisibleIndex = 2
        '
        'gvColFileName
        '
        Me.gvColFileName.Caption = "gvColFileName"
        Me.gvColFileName.FieldName = "FileName"
        Me.gvColFileName.Name = "gvColFileName"
        Me.gvColFileName.Visible = True
        Me.gvColFileName.VisibleIndex = 3
        '
        'RepositoryItemBtnAction
        '
        Me.RepositoryItemBtnAction.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "View Transaction(s)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Imported Transaction(s) for this broker"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipTitleItem2.Text = "Send Upload Reminder"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to send Upload Reminder to this broker."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RepositoryItemBtnAction.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, SuperToolTip2)})
        Me.RepositoryItemBtnAction.Name = "RepositoryItemBtnAction"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(2, 2)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(561, 50)
        Me.PnHeader.TabIndex = 64
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormPHMFileMngt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 355)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormPHMFileMngt"
        Me.Text = "FormPHMFileMngt"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemBtnAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUndo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnArchive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridBroker As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewBroker As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColBICCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemBtnAction As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
