<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPAgentList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPAgentList))
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.BtnDuplicate = New System.Windows.Forms.ToolStripButton()
        Me.Grid_Data = New DevExpress.XtraGrid.GridControl()
        Me.Grid_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentCom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentUpline = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAgentTrailerRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCompanyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLastKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLastKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RBtnEditChange = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtSearch = New DevExpress.XtraEditors.TextEdit()
        Me.LblSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.pHeader.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RBtnEditChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pHeader.Size = New System.Drawing.Size(990, 60)
        Me.pHeader.TabIndex = 13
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
        Me.LblHeaderDesc.Size = New System.Drawing.Size(208, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Agent Details Maintenance Screen"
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
        Me.LblHeader.Size = New System.Drawing.Size(83, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Agent List"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnNew, Me.ToolStripSeparator1, Me.BtnRefresh, Me.ToolStripSeparator2, Me.BtnEdit, Me.BtnDelete, Me.ToolStripSeparator3, Me.BtnExcel, Me.BtnDuplicate})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(990, 27)
        Me.ToolStrip1.TabIndex = 14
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
        Me.BtnDelete.Visible = False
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
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.Text = "Export to Excel"
        '
        'BtnDuplicate
        '
        Me.BtnDuplicate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDuplicate.Image = My.Resources.Resources.Fendaren_Duplicate_S
        Me.BtnDuplicate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDuplicate.Name = "BtnDuplicate"
        Me.BtnDuplicate.Size = New System.Drawing.Size(29, 24)
        Me.BtnDuplicate.Text = "Duplicate"
        '
        'Grid_Data
        '
        Me.Grid_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid_Data.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Location = New System.Drawing.Point(0, 87)
        Me.Grid_Data.MainView = Me.Grid_View
        Me.Grid_Data.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Grid_Data.Name = "Grid_Data"
        Me.Grid_Data.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RBtnEditChange})
        Me.Grid_Data.Size = New System.Drawing.Size(990, 555)
        Me.Grid_Data.TabIndex = 25
        Me.Grid_Data.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.Grid_View})
        '
        'Grid_View
        '
        Me.Grid_View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColAgentCode, Me.gvColAgentCom, Me.gvColAgencyCode, Me.gvColAgentName, Me.gvColAgentUpline, Me.gvColAgentRank, Me.gvColAgentTrailerRate, Me.gvColEmail, Me.gvColCompanyID, Me.gvColStatus, Me.gvColLastKeyInDate, Me.gvColLastKeyInBy})
        Me.Grid_View.DetailHeight = 431
        Me.Grid_View.GridControl = Me.Grid_Data
        Me.Grid_View.Name = "Grid_View"
        '
        'gvColAgentCode
        '
        Me.gvColAgentCode.Caption = "Agent Code"
        Me.gvColAgentCode.FieldName = "qAgentCode"
        Me.gvColAgentCode.MinWidth = 23
        Me.gvColAgentCode.Name = "gvColAgentCode"
        Me.gvColAgentCode.OptionsColumn.AllowEdit = False
        Me.gvColAgentCode.Visible = True
        Me.gvColAgentCode.VisibleIndex = 0
        Me.gvColAgentCode.Width = 87
        '
        'gvColAgentCom
        '
        Me.gvColAgentCom.Caption = "Agent Commission Category"
        Me.gvColAgentCom.FieldName = "qAgentComCategory"
        Me.gvColAgentCom.MinWidth = 23
        Me.gvColAgentCom.Name = "gvColAgentCom"
        Me.gvColAgentCom.OptionsColumn.AllowEdit = False
        Me.gvColAgentCom.Visible = True
        Me.gvColAgentCom.VisibleIndex = 1
        Me.gvColAgentCom.Width = 87
        '
        'gvColAgencyCode
        '
        Me.gvColAgencyCode.Caption = "Agency Code"
        Me.gvColAgencyCode.FieldName = "qAgencyCode"
        Me.gvColAgencyCode.MinWidth = 23
        Me.gvColAgencyCode.Name = "gvColAgencyCode"
        Me.gvColAgencyCode.OptionsColumn.AllowEdit = False
        Me.gvColAgencyCode.Visible = True
        Me.gvColAgencyCode.VisibleIndex = 2
        Me.gvColAgencyCode.Width = 87
        '
        'gvColAgentName
        '
        Me.gvColAgentName.Caption = "Agent Name"
        Me.gvColAgentName.FieldName = "AgentName"
        Me.gvColAgentName.MinWidth = 23
        Me.gvColAgentName.Name = "gvColAgentName"
        Me.gvColAgentName.OptionsColumn.AllowEdit = False
        Me.gvColAgentName.Visible = True
        Me.gvColAgentName.VisibleIndex = 3
        Me.gvColAgentName.Width = 87
        '
        'gvColAgentUpline
        '
        Me.gvColAgentUpline.Caption = "Upline"
        Me.gvColAgentUpline.FieldName = "Upline"
        Me.gvColAgentUpline.MinWidth = 23
        Me.gvColAgentUpline.Name = "gvColAgentUpline"
        Me.gvColAgentUpline.OptionsColumn.AllowEdit = False
        Me.gvColAgentUpline.Visible = True
        Me.gvColAgentUpline.VisibleIndex = 4
        Me.gvColAgentUpline.Width = 87
        '
        'gvColAgentRank
        '
        Me.gvColAgentRank.AppearanceCell.Options.UseTextOptions = True
        Me.gvColAgentRank.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColAgentRank.Caption = "Rank"
        Me.gvColAgentRank.FieldName = "Rank"
        Me.gvColAgentRank.MinWidth = 23
        Me.gvColAgentRank.Name = "gvColAgentRank"
        Me.gvColAgentRank.OptionsColumn.ReadOnly = True
        Me.gvColAgentRank.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvColAgentRank.Visible = True
        Me.gvColAgentRank.VisibleIndex = 5
        Me.gvColAgentRank.Width = 87
        '
        'gvColAgentTrailerRate
        '
        Me.gvColAgentTrailerRate.Caption = "Trailer Rate"
        Me.gvColAgentTrailerRate.FieldName = "TrailerRate"
        Me.gvColAgentTrailerRate.MinWidth = 23
        Me.gvColAgentTrailerRate.Name = "gvColAgentTrailerRate"
        Me.gvColAgentTrailerRate.OptionsColumn.AllowEdit = False
        Me.gvColAgentTrailerRate.Width = 87
        '
        'gvColEmail
        '
        Me.gvColEmail.Caption = "Email"
        Me.gvColEmail.FieldName = "Email"
        Me.gvColEmail.MinWidth = 23
        Me.gvColEmail.Name = "gvColEmail"
        Me.gvColEmail.OptionsColumn.AllowEdit = False
        Me.gvColEmail.Width = 87
        '
        'gvColCompanyID
        '
        Me.gvColCompanyID.Caption = "Company ID"
        Me.gvColCompanyID.FieldName = "qCompanyID"
        Me.gvColCompanyID.MinWidth = 25
        Me.gvColCompanyID.Name = "gvColCompanyID"
        Me.gvColCompanyID.OptionsColumn.AllowEdit = False
        Me.gvColCompanyID.Visible = True
        Me.gvColCompanyID.VisibleIndex = 7
        Me.gvColCompanyID.Width = 94
        '
        'gvColStatus
        '
        Me.gvColStatus.Caption = "Status"
        Me.gvColStatus.FieldName = "Status"
        Me.gvColStatus.MinWidth = 23
        Me.gvColStatus.Name = "gvColStatus"
        Me.gvColStatus.OptionsColumn.AllowEdit = False
        Me.gvColStatus.Visible = True
        Me.gvColStatus.VisibleIndex = 6
        Me.gvColStatus.Width = 87
        '
        'gvColLastKeyInDate
        '
        Me.gvColLastKeyInDate.Caption = "Last Key In Date"
        Me.gvColLastKeyInDate.FieldName = "LastKeyInDate"
        Me.gvColLastKeyInDate.MinWidth = 23
        Me.gvColLastKeyInDate.Name = "gvColLastKeyInDate"
        Me.gvColLastKeyInDate.OptionsColumn.AllowEdit = False
        Me.gvColLastKeyInDate.Width = 87
        '
        'gvColLastKeyInBy
        '
        Me.gvColLastKeyInBy.Caption = "Last Key In By"
        Me.gvColLastKeyInBy.FieldName = "LastKeyInBy"
        Me.gvColLastKeyInBy.MinWidth = 23
        Me.gvColLastKeyInBy.Name = "gvColLastKeyInBy"
        Me.gvColLastKeyInBy.OptionsColumn.AllowEdit = False
        Me.gvColLastKeyInBy.Width = 87
        '
        'RBtnEditChange
        '
        Me.RBtnEditChange.AutoHeight = False
        ToolTipTitleItem1.Text = "Promote/Demote"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to change the Agent Rank"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RBtnEditChange.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Change", 50, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RBtnEditChange.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.RBtnEditChange.Name = "RBtnEditChange"
        '
        'BtnSearch
        '
        Me.BtnSearch.Location = New System.Drawing.Point(535, 63)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 23)
        Me.BtnSearch.TabIndex = 28
        Me.BtnSearch.Text = "Search"
        '
        'TxtSearch
        '
        Me.TxtSearch.Location = New System.Drawing.Point(330, 63)
        Me.TxtSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSearch.Name = "TxtSearch"
        Me.TxtSearch.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSearch.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSearch.Size = New System.Drawing.Size(199, 22)
        Me.TxtSearch.TabIndex = 27
        '
        'LblSearchLabel
        '
        Me.LblSearchLabel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LblSearchLabel.Appearance.Options.UseBackColor = True
        Me.LblSearchLabel.Location = New System.Drawing.Point(275, 66)
        Me.LblSearchLabel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblSearchLabel.Name = "LblSearchLabel"
        Me.LblSearchLabel.Size = New System.Drawing.Size(49, 16)
        Me.LblSearchLabel.TabIndex = 26
        Me.LblSearchLabel.Text = "Search :"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(20, 4)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 52)
        Me.PicHeader.TabIndex = 5
        '
        'UCRPAgentList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BtnSearch)
        Me.Controls.Add(Me.TxtSearch)
        Me.Controls.Add(Me.LblSearchLabel)
        Me.Controls.Add(Me.Grid_Data)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UCRPAgentList"
        Me.Size = New System.Drawing.Size(990, 642)
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Grid_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RBtnEditChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pHeader As System.Windows.Forms.Panel
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblHeader As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Grid_Data As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentCom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentUpline As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAgentTrailerRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCompanyID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLastKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RBtnEditChange As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnDuplicate As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblSearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit

End Class
