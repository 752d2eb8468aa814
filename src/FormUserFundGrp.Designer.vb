<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserFundGrp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUserFundGrp))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.CmbUser = New FendarenControls.FendarenLookUpEdit()
        Me.LblUser = New DevExpress.XtraEditors.LabelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlMain = New DevExpress.XtraLayout.LayoutControl()
        Me.GridFundGrpSelected = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundGrpSelected = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColSelectedFundGrpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSelectedFundGrpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRemove = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.GridFundGrp = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFundGrp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColFundGrpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundGrpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LCGroupMain = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LCItemLeft = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LCItemMiddle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LCItemRight = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.CmbUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMain.SuspendLayout()
        CType(Me.GridFundGrpSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundGrpSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.GridFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemMiddle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCItemRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.CmbUser)
        Me.PnHeader.Controls.Add(Me.LblUser)
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(734, 75)
        Me.PnHeader.TabIndex = 65
        '
        'CmbUser
        '
        Me.CmbUser.Location = New System.Drawing.Point(203, 42)
        Me.CmbUser.Name = "CmbUser"
        Me.CmbUser.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUser.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUser.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbUser.Properties.DropDownRows = 8
        Me.CmbUser.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbUser.Properties.HotTrackItems = False
        Me.CmbUser.Properties.NullText = ""
        Me.CmbUser.Properties.PopupWidth = 350
        Me.CmbUser.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbUser.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbUser.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbUser.Size = New System.Drawing.Size(175, 20)
        Me.CmbUser.TabIndex = 6
        '
        'LblUser
        '
        Me.LblUser.Location = New System.Drawing.Point(89, 45)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(35, 13)
        Me.LblUser.TabIndex = 5
        Me.LblUser.Text = "LblUser"
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(89, 19)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 4
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(28, 12)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'LayoutControlMain
        '
        Me.LayoutControlMain.Controls.Add(Me.GridFundGrpSelected)
        Me.LayoutControlMain.Controls.Add(Me.PnButton)
        Me.LayoutControlMain.Controls.Add(Me.GridFundGrp)
        Me.LayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlMain.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlMain.Name = "LayoutControlMain"
        Me.LayoutControlMain.Root = Me.LCGroupMain
        Me.LayoutControlMain.Size = New System.Drawing.Size(734, 486)
        Me.LayoutControlMain.TabIndex = 4
        Me.LayoutControlMain.Text = "LayoutControl2"
        '
        'GridFundGrpSelected
        '
        GridLevelNode1.RelationName = "Level1"
        Me.GridFundGrpSelected.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridFundGrpSelected.Location = New System.Drawing.Point(397, 12)
        Me.GridFundGrpSelected.MainView = Me.GridViewFundGrpSelected
        Me.GridFundGrpSelected.Name = "GridFundGrpSelected"
        Me.GridFundGrpSelected.Size = New System.Drawing.Size(325, 462)
        Me.GridFundGrpSelected.TabIndex = 3
        Me.GridFundGrpSelected.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundGrpSelected})
        '
        'GridViewFundGrpSelected
        '
        Me.GridViewFundGrpSelected.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColSelectedFundGrpCode, Me.GvColSelectedFundGrpName})
        Me.GridViewFundGrpSelected.GridControl = Me.GridFundGrpSelected
        Me.GridViewFundGrpSelected.Name = "GridViewFundGrpSelected"
        Me.GridViewFundGrpSelected.OptionsBehavior.Editable = False
        Me.GridViewFundGrpSelected.OptionsFind.AlwaysVisible = True
        Me.GridViewFundGrpSelected.OptionsView.ColumnAutoWidth = False
        Me.GridViewFundGrpSelected.OptionsView.ShowGroupPanel = False
        '
        'GvColSelectedFundGrpCode
        '
        Me.GvColSelectedFundGrpCode.Caption = "GvColSelectedFundGrpCode"
        Me.GvColSelectedFundGrpCode.FieldName = "qFundGrpCode"
        Me.GvColSelectedFundGrpCode.Name = "GvColSelectedFundGrpCode"
        Me.GvColSelectedFundGrpCode.OptionsColumn.AllowEdit = False
        Me.GvColSelectedFundGrpCode.Visible = True
        Me.GvColSelectedFundGrpCode.VisibleIndex = 0
        Me.GvColSelectedFundGrpCode.Width = 80
        '
        'GvColSelectedFundGrpName
        '
        Me.GvColSelectedFundGrpName.Caption = "GvColSelectedFundGrpName"
        Me.GvColSelectedFundGrpName.FieldName = "FundGrpName"
        Me.GvColSelectedFundGrpName.Name = "GvColSelectedFundGrpName"
        Me.GvColSelectedFundGrpName.OptionsColumn.AllowEdit = False
        Me.GvColSelectedFundGrpName.Visible = True
        Me.GvColSelectedFundGrpName.VisibleIndex = 1
        '
        'PnButton
        '
        Me.PnButton.Controls.Add(Me.BtnRemove)
        Me.PnButton.Controls.Add(Me.BtnAdd)
        Me.PnButton.Location = New System.Drawing.Point(340, 12)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(53, 462)
        Me.PnButton.TabIndex = 2
        '
        'BtnRemove
        '
        Me.BtnRemove.ImageOptions.Image = CType(resources.GetObject("BtnRemove.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnRemove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnRemove.Location = New System.Drawing.Point(8, 177)
        Me.BtnRemove.Name = "BtnRemove"
        Me.BtnRemove.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem1.Text = "Remove"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Remove Fund Group from List"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnRemove.SuperTip = SuperToolTip1
        Me.BtnRemove.TabIndex = 1
        Me.BtnRemove.Text = "ight"
        '
        'BtnAdd
        '
        Me.BtnAdd.ImageOptions.Image = CType(resources.GetObject("BtnAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnAdd.Location = New System.Drawing.Point(8, 131)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem2.Text = "Add"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Add Fund Group to List"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnAdd.SuperTip = SuperToolTip2
        Me.BtnAdd.TabIndex = 0
        Me.BtnAdd.Text = "ight"
        '
        'GridFundGrp
        '
        Me.GridFundGrp.Location = New System.Drawing.Point(12, 12)
        Me.GridFundGrp.MainView = Me.GridViewFundGrp
        Me.GridFundGrp.Name = "GridFundGrp"
        Me.GridFundGrp.Size = New System.Drawing.Size(324, 462)
        Me.GridFundGrp.TabIndex = 1
        Me.GridFundGrp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFundGrp})
        '
        'GridViewFundGrp
        '
        Me.GridViewFundGrp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColFundGrpCode, Me.GvColFundGrpName})
        Me.GridViewFundGrp.GridControl = Me.GridFundGrp
        Me.GridViewFundGrp.Name = "GridViewFundGrp"
        Me.GridViewFundGrp.OptionsBehavior.Editable = False
        Me.GridViewFundGrp.OptionsFind.AlwaysVisible = True
        Me.GridViewFundGrp.OptionsView.ColumnAutoWidth = False
        Me.GridViewFundGrp.OptionsView.ShowGroupPanel = False
        Me.GridViewFundGrp.OptionsView.ShowIndicator = False
        '
        'GvColFundGrpCode
        '
        Me.GvColFundGrpCode.Caption = "GvColFundGrpCode"
        Me.GvColFundGrpCode.FieldName = "qFundGrpCode"
        Me.GvColFundGrpCode.Name = "GvColFundGrpCode"
        Me.GvColFundGrpCode.OptionsColumn.AllowEdit = False
        Me.GvColFundGrpCode.Visible = True
        Me.GvColFundGrpCode.VisibleIndex = 0
        Me.GvColFundGrpCode.Width = 100
        '
        'GvColFundGrpName
        '
        Me.GvColFundGrpName.Caption = "GvColFundGrpName"
        Me.GvColFundGrpName.FieldName = "FundGrpName"
        Me.GvColFundGrpName.Name = "GvColFundGrpName"
        Me.GvColFundGrpName.OptionsColumn.AllowEdit = False
        Me.GvColFundGrpName.OptionsColumn.AllowFocus = False
        Me.GvColFundGrpName.Visible = True
        Me.GvColFundGrpName.VisibleIndex = 1
        Me.GvColFundGrpName.Width = 150
        '
        'LCGroupMain
        '
        Me.LCGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LCGroupMain.GroupBordersVisible = False
        Me.LCGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCItemLeft, Me.LCItemMiddle, Me.LCItemRight})
        Me.LCGroupMain.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LCGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LCGroupMain.Name = "LCGroupMain"
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 46.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition2.Width = 8.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition3.Width = 46.0R
        Me.LCGroupMain.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3})
        RowDefinition1.Height = 466.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.AutoSize
        Me.LCGroupMain.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1})
        Me.LCGroupMain.Size = New System.Drawing.Size(734, 486)
        Me.LCGroupMain.TextVisible = False
        '
        'LCItemLeft
        '
        Me.LCItemLeft.Control = Me.GridFundGrp
        Me.LCItemLeft.Location = New System.Drawing.Point(0, 0)
        Me.LCItemLeft.Name = "LCItemLeft"
        Me.LCItemLeft.Size = New System.Drawing.Size(328, 466)
        Me.LCItemLeft.TextSize = New System.Drawing.Size(0, 0)
        Me.LCItemLeft.TextVisible = False
        '
        'LCItemMiddle
        '
        Me.LCItemMiddle.Control = Me.PnButton
        Me.LCItemMiddle.Location = New System.Drawing.Point(328, 0)
        Me.LCItemMiddle.Name = "LCItemMiddle"
        Me.LCItemMiddle.OptionsTableLayoutItem.ColumnIndex = 1
        Me.LCItemMiddle.Size = New System.Drawing.Size(57, 466)
        Me.LCItemMiddle.TextSize = New System.Drawing.Size(0, 0)
        Me.LCItemMiddle.TextVisible = False
        '
        'LCItemRight
        '
        Me.LCItemRight.Control = Me.GridFundGrpSelected
        Me.LCItemRight.Location = New System.Drawing.Point(385, 0)
        Me.LCItemRight.Name = "LCItemRight"
        Me.LCItemRight.OptionsTableLayoutItem.ColumnIndex = 2
        Me.LCItemRight.Size = New System.Drawing.Size(329, 466)
        Me.LCItemRight.TextSize = New System.Drawing.Size(0, 0)
        Me.LCItemRight.TextVisible = False
        '
        'FormUserFundGrp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 561)
        Me.Controls.Add(Me.LayoutControlMain)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormUserFundGrp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserFundGrp"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.CmbUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMain.ResumeLayout(False)
        CType(Me.GridFundGrpSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundGrpSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.GridFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemMiddle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCItemRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlMain As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridFundGrpSelected As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundGrpSelected As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColSelectedFundGrpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSelectedFundGrpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridFundGrp As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFundGrp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColFundGrpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundGrpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LCGroupMain As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LCItemLeft As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCItemMiddle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCItemRight As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LblUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbUser As FendarenControls.FendarenLookUpEdit
End Class
