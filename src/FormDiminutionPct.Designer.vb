<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDiminutionPct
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDiminutionPct))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAddNew = New DevExpress.XtraEditors.SimpleButton()
        Me.DtDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAgency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPDRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColLGDRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.DvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GvColStage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSecured = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.PnButton)
        Me.PnHeader.Controls.Add(Me.DtDate)
        Me.PnHeader.Controls.Add(Me.LblDate)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 62)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1176, 85)
        Me.PnHeader.TabIndex = 0
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnUpload)
        Me.PnButton.Controls.Add(Me.BtnSearch)
        Me.PnButton.Controls.Add(Me.BtnAddNew)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(669, 2)
        Me.PnButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(505, 81)
        Me.PnButton.TabIndex = 28
        '
        'BtnUpload
        '
        Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpload.Location = New System.Drawing.Point(377, 15)
        Me.BtnUpload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(117, 49)
        Me.BtnUpload.TabIndex = 3
        Me.BtnUpload.Text = "BtnUpload"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.Location = New System.Drawing.Point(129, 15)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(117, 49)
        Me.BtnSearch.TabIndex = 1
        Me.BtnSearch.Text = "BtnSearch"
        '
        'BtnAddNew
        '
        Me.BtnAddNew.ImageOptions.Image = CType(resources.GetObject("BtnAddNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnAddNew.Location = New System.Drawing.Point(253, 15)
        Me.BtnAddNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAddNew.Name = "BtnAddNew"
        Me.BtnAddNew.Size = New System.Drawing.Size(117, 49)
        Me.BtnAddNew.TabIndex = 2
        Me.BtnAddNew.Text = "BtnAddNew"
        '
        'DtDate
        '
        Me.DtDate.EditValue = Nothing
        Me.DtDate.Location = New System.Drawing.Point(154, 30)
        Me.DtDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DtDate.Name = "DtDate"
        Me.DtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtDate.Size = New System.Drawing.Size(146, 22)
        Me.DtDate.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpSave.SetValidationRule(Me.DtDate, ConditionValidationRule1)
        '
        'LblDate
        '
        Me.LblDate.Location = New System.Drawing.Point(87, 33)
        Me.LblDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(47, 16)
        Me.LblDate.TabIndex = 27
        Me.LblDate.Text = "LblDate:"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridData.Location = New System.Drawing.Point(0, 147)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridData.Name = "GridData"
        Me.GridData.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.BtnDelete})
        Me.GridData.Size = New System.Drawing.Size(1176, 605)
        Me.GridData.TabIndex = 1
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDate, Me.GvColAgency, Me.GvColStage, Me.GvColSecured, Me.GvColRank, Me.GvColPDRate, Me.GvColLGDRate, Me.GvColDelete})
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsFind.AlwaysVisible = True
        Me.GridViewData.OptionsView.ShowGroupPanel = False
        '
        'GvColDate
        '
        Me.GvColDate.Caption = "GvColDate"
        Me.GvColDate.FieldName = "DiminutionDate"
        Me.GvColDate.Name = "GvColDate"
        Me.GvColDate.OptionsColumn.AllowEdit = False
        Me.GvColDate.Visible = True
        Me.GvColDate.VisibleIndex = 0
        '
        'GvColAgency
        '
        Me.GvColAgency.Caption = "GvColAgency"
        Me.GvColAgency.FieldName = "Agency"
        Me.GvColAgency.Name = "GvColAgency"
        Me.GvColAgency.OptionsColumn.AllowEdit = False
        Me.GvColAgency.Visible = True
        Me.GvColAgency.VisibleIndex = 1
        '
        'GvColRank
        '
        Me.GvColRank.AppearanceCell.Options.UseTextOptions = True
        Me.GvColRank.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColRank.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColRank.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColRank.Caption = "GvColRank"
        Me.GvColRank.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRank.FieldName = "qRank"
        Me.GvColRank.Name = "GvColRank"
        Me.GvColRank.OptionsColumn.AllowEdit = False
        Me.GvColRank.Visible = True
        Me.GvColRank.VisibleIndex = 4
        '
        'GvColPDRate
        '
        Me.GvColPDRate.AppearanceCell.Options.UseTextOptions = True
        Me.GvColPDRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPDRate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColPDRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColPDRate.Caption = "GvColPDRate"
        Me.GvColPDRate.DisplayFormat.FormatString = "f6"
        Me.GvColPDRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPDRate.FieldName = "PDRate"
        Me.GvColPDRate.Name = "GvColPDRate"
        Me.GvColPDRate.OptionsColumn.AllowEdit = False
        Me.GvColPDRate.Visible = True
        Me.GvColPDRate.VisibleIndex = 5
        '
        'GvColLGDRate
        '
        Me.GvColLGDRate.AppearanceCell.Options.UseTextOptions = True
        Me.GvColLGDRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColLGDRate.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColLGDRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColLGDRate.Caption = "GvColLGDRate"
        Me.GvColLGDRate.DisplayFormat.FormatString = "f6"
        Me.GvColLGDRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColLGDRate.FieldName = "LGDRate"
        Me.GvColLGDRate.Name = "GvColLGDRate"
        Me.GvColLGDRate.OptionsColumn.AllowEdit = False
        Me.GvColLGDRate.Visible = True
        Me.GvColLGDRate.VisibleIndex = 6
        '
        'GvColDelete
        '
        Me.GvColDelete.Caption = "-"
        Me.GvColDelete.ColumnEdit = Me.BtnDelete
        Me.GvColDelete.Name = "GvColDelete"
        Me.GvColDelete.OptionsColumn.AllowSize = False
        Me.GvColDelete.OptionsColumn.FixedWidth = True
        Me.GvColDelete.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GvColDelete.Visible = True
        Me.GvColDelete.VisibleIndex = 7
        '
        'BtnDelete
        '
        Me.BtnDelete.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        ToolTipTitleItem3.Text = "Delete"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to delete selected record."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, "", Nothing, SuperToolTip3)})
        Me.BtnDelete.Name = "BtnDelete"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblTitle)
        Me.PanelControl1.Controls.Add(Me.PicHeader)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1176, 62)
        Me.PanelControl1.TabIndex = 65
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(87, 18)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(41, 16)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = My.Resources.Resources.Settlement
        Me.PicHeader.Location = New System.Drawing.Point(29, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(47, 49)
        Me.PicHeader.TabIndex = 0
        '
        'DvpSave
        '
        Me.DvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'GvColStage
        '
        Me.GvColStage.Caption = "GvColStage"
        Me.GvColStage.FieldName = "Stage"
        Me.GvColStage.Name = "GvColStage"
        Me.GvColStage.OptionsColumn.AllowEdit = False
        Me.GvColStage.Visible = True
        Me.GvColStage.VisibleIndex = 2
        '
        'GvColSecured
        '
        Me.GvColSecured.Caption = "GvColSecured"
        Me.GvColSecured.FieldName = "Secured"
        Me.GvColSecured.Name = "GvColSecured"
        Me.GvColSecured.OptionsColumn.AllowEdit = False
        Me.GvColSecured.Visible = True
        Me.GvColSecured.VisibleIndex = 3
        '
        'FormDiminutionPct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1176, 752)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormDiminutionPct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormDiminutionPct"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAddNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAgency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GvColPDRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColLGDRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSecured As DevExpress.XtraGrid.Columns.GridColumn
End Class
