<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRPTranApprovedTranList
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
        Dim ReversedRow As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim ReversedRowcondition As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRPTranApprovedTranList))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GvColReversed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridTran = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColApprovalID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCAClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColApprovedDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColApprovedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridBtnAction = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBtnAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColReversed
        '
        Me.GvColReversed.Caption = "GvColReversed"
        Me.GvColReversed.FieldName = "ReversalFlag"
        Me.GvColReversed.Name = "GvColReversed"
        Me.GvColReversed.OptionsColumn.AllowEdit = False
        Me.GvColReversed.Visible = True
        Me.GvColReversed.VisibleIndex = 9
        '
        'GridTran
        '
        Me.GridTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTran.Location = New System.Drawing.Point(0, 50)
        Me.GridTran.MainView = Me.GridViewTran
        Me.GridTran.Name = "GridTran"
        Me.GridTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GridBtnAction})
        Me.GridTran.Size = New System.Drawing.Size(884, 511)
        Me.GridTran.TabIndex = 64
        Me.GridTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTran})
        '
        'GridViewTran
        '
        Me.GridViewTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColApprovalID, Me.GvColTranID, Me.GvColCAClass, Me.GvColFundCode, Me.GvColStockCode, Me.GvColNetProceed, Me.GvColApprovedDateTime, Me.GvColApprovedBy, Me.GvColRemarks, Me.GvColReversed, Me.GvColAction})
        ReversedRow.ApplyToRow = True
        ReversedRow.Column = Me.GvColReversed
        ReversedRow.ColumnApplyTo = Me.GvColReversed
        ReversedRow.Name = "ReversedRow"
        ReversedRowcondition.Appearance.BackColor = System.Drawing.Color.Gainsboro
        ReversedRowcondition.Appearance.Options.UseBackColor = True
        ReversedRowcondition.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        ReversedRowcondition.Value1 = "True"
        ReversedRowcondition.Value2 = ""
        ReversedRow.Rule = ReversedRowcondition
        Me.GridViewTran.FormatRules.Add(ReversedRow)
        Me.GridViewTran.GridControl = Me.GridTran
        Me.GridViewTran.GroupCount = 2
        Me.GridViewTran.Name = "GridViewTran"
        Me.GridViewTran.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewTran.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GridViewTran.OptionsView.ShowGroupedColumns = True
        Me.GridViewTran.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColFundCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColApprovalID
        '
        Me.GvColApprovalID.Caption = "GvColApprovalID"
        Me.GvColApprovalID.FieldName = "qApprovalID"
        Me.GvColApprovalID.Name = "GvColApprovalID"
        Me.GvColApprovalID.OptionsColumn.AllowEdit = False
        Me.GvColApprovalID.Visible = True
        Me.GvColApprovalID.VisibleIndex = 0
        '
        'GvColTranID
        '
        Me.GvColTranID.Caption = "GvColTranID"
        Me.GvColTranID.FieldName = "qEventTrxID"
        Me.GvColTranID.Name = "GvColTranID"
        Me.GvColTranID.OptionsColumn.AllowEdit = False
        Me.GvColTranID.Visible = True
        Me.GvColTranID.VisibleIndex = 1
        '
        'GvColCAClass
        '
        Me.GvColCAClass.Caption = "CAC"
        Me.GvColCAClass.FieldName = "ComplianceAssetClass"
        Me.GvColCAClass.MaxWidth = 50
        Me.GvColCAClass.MinWidth = 50
        Me.GvColCAClass.Name = "GvColCAClass"
        Me.GvColCAClass.OptionsColumn.AllowEdit = False
        Me.GvColCAClass.Visible = True
        Me.GvColCAClass.VisibleIndex = 2
        Me.GvColCAClass.Width = 50
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 3
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.OptionsColumn.AllowEdit = False
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 4
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.Caption = "GvColNetProceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "NetProceed"
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColNetProceed.Visible = True
        Me.GvColNetProceed.VisibleIndex = 5
        '
        'GvColApprovedDateTime
        '
        Me.GvColApprovedDateTime.Caption = "GvColApprovedDateTime"
        Me.GvColApprovedDateTime.DisplayFormat.FormatString = "G"
        Me.GvColApprovedDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColApprovedDateTime.FieldName = "ApprovedTime"
        Me.GvColApprovedDateTime.Name = "GvColApprovedDateTime"
        Me.GvColApprovedDateTime.OptionsColumn.AllowEdit = False
        Me.GvColApprovedDateTime.Visible = True
        Me.GvColApprovedDateTime.VisibleIndex = 6
        '
        'GvColApprovedBy
        '
        Me.GvColApprovedBy.Caption = "GvColApprovedBy"
        Me.GvColApprovedBy.FieldName = "ApprovedBy"
        Me.GvColApprovedBy.Name = "GvColApprovedBy"
        Me.GvColApprovedBy.OptionsColumn.AllowEdit = False
        Me.GvColApprovedBy.Visible = True
        Me.GvColApprovedBy.VisibleIndex = 7
        '
        'GvColRemarks
        '
        Me.GvColRemarks.Caption = "GvColRemarks"
        Me.GvColRemarks.FieldName = "Remark"
        Me.GvColRemarks.Name = "GvColRemarks"
        Me.GvColRemarks.OptionsColumn.AllowEdit = False
        Me.GvColRemarks.Visible = True
        Me.GvColRemarks.VisibleIndex = 8
        '
        'GvColAction
        '
        Me.GvColAction.ColumnEdit = Me.GridBtnAction
        Me.GvColAction.Name = "GvColAction"
        Me.GvColAction.OptionsColumn.ReadOnly = True
        Me.GvColAction.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GvColAction.Visible = True
        Me.GvColAction.VisibleIndex = 10
        '
        'GridBtnAction
        '
        Me.GridBtnAction.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "Delete"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to Reverse this approval"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GridBtnAction.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1)})
        Me.GridBtnAction.Name = "GridBtnAction"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(884, 50)
        Me.PnHeader.TabIndex = 65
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
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormRPTranApprovedTranList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.GridTran)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRPTranApprovedTranList"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRPTranApprovedTranList"
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBtnAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColApprovalID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCAClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColApprovedDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColApprovedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBtnAction As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GvColReversed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
