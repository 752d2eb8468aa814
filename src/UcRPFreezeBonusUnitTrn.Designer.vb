<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPFreezeBonusUnitTrn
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPFreezeBonusUnitTrn))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Me.GridFreeze = New DevExpress.XtraGrid.GridControl()
        Me.GridViewUnit = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Col_StockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_FundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_MasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_FreezeDT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Holding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Freeze = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Col_Selection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepoBtnAction = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.CmbFreezeStock = New FendarenControls.FendarenLookUpEdit()
        CType(Me.GridFreeze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoBtnAction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.CmbFreezeStock.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridFreeze
        '
        Me.GridFreeze.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFreeze.Location = New System.Drawing.Point(0, 90)
        Me.GridFreeze.MainView = Me.GridViewUnit
        Me.GridFreeze.Name = "GridFreeze"
        Me.GridFreeze.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepoBtnAction})
        Me.GridFreeze.Size = New System.Drawing.Size(853, 467)
        Me.GridFreeze.TabIndex = 8
        Me.GridFreeze.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewUnit})
        '
        'GridViewUnit
        '
        Me.GridViewUnit.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Col_StockCode, Me.Col_FundCode, Me.Col_MasterID, Me.Col_FreezeDT, Me.Col_Holding, Me.Col_Freeze, Me.Col_Selection})
        Me.GridViewUnit.GridControl = Me.GridFreeze
        Me.GridViewUnit.Name = "GridViewUnit"
        Me.GridViewUnit.OptionsLayout.Columns.StoreAppearance = True
        Me.GridViewUnit.OptionsLayout.StoreAppearance = True
        Me.GridViewUnit.OptionsView.ShowGroupPanel = False
        '
        'Col_StockCode
        '
        Me.Col_StockCode.Caption = "Col_StockCode"
        Me.Col_StockCode.FieldName = "qStockCode"
        Me.Col_StockCode.Name = "Col_StockCode"
        Me.Col_StockCode.OptionsColumn.AllowEdit = False
        Me.Col_StockCode.OptionsColumn.ReadOnly = True
        Me.Col_StockCode.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Col_StockCode.Visible = True
        Me.Col_StockCode.VisibleIndex = 0
        Me.Col_StockCode.Width = 121
        '
        'Col_FundCode
        '
        Me.Col_FundCode.Caption = "Col_FundCode"
        Me.Col_FundCode.FieldName = "qFundCode"
        Me.Col_FundCode.Name = "Col_FundCode"
        Me.Col_FundCode.OptionsColumn.AllowEdit = False
        Me.Col_FundCode.OptionsColumn.ReadOnly = True
        Me.Col_FundCode.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Col_FundCode.Visible = True
        Me.Col_FundCode.VisibleIndex = 1
        Me.Col_FundCode.Width = 121
        '
        'Col_MasterID
        '
        Me.Col_MasterID.Caption = "Col_MasterID"
        Me.Col_MasterID.FieldName = "qMasterID"
        Me.Col_MasterID.Name = "Col_MasterID"
        Me.Col_MasterID.OptionsColumn.AllowEdit = False
        Me.Col_MasterID.Visible = True
        Me.Col_MasterID.VisibleIndex = 2
        Me.Col_MasterID.Width = 114
        '
        'Col_FreezeDT
        '
        Me.Col_FreezeDT.Caption = "Col_FreezeDT"
        Me.Col_FreezeDT.FieldName = "FreezeDate"
        Me.Col_FreezeDT.Name = "Col_FreezeDT"
        Me.Col_FreezeDT.OptionsColumn.AllowEdit = False
        Me.Col_FreezeDT.Visible = True
        Me.Col_FreezeDT.VisibleIndex = 3
        Me.Col_FreezeDT.Width = 114
        '
        'Col_Holding
        '
        Me.Col_Holding.Caption = "Col_Holding"
        Me.Col_Holding.DisplayFormat.FormatString = "{0:n}"
        Me.Col_Holding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Holding.FieldName = "UnitFaceValue"
        Me.Col_Holding.Name = "Col_Holding"
        Me.Col_Holding.OptionsColumn.AllowEdit = False
        Me.Col_Holding.OptionsColumn.ReadOnly = True
        Me.Col_Holding.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.Col_Holding.Visible = True
        Me.Col_Holding.VisibleIndex = 4
        Me.Col_Holding.Width = 121
        '
        'Col_Freeze
        '
        Me.Col_Freeze.Caption = "Col_Freeze"
        Me.Col_Freeze.DisplayFormat.FormatString = "{0:n}"
        Me.Col_Freeze.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Col_Freeze.FieldName = "Freeze"
        Me.Col_Freeze.Name = "Col_Freeze"
        Me.Col_Freeze.OptionsColumn.AllowEdit = False
        Me.Col_Freeze.OptionsColumn.ReadOnly = True
        Me.Col_Freeze.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.Col_Freeze.Visible = True
        Me.Col_Freeze.VisibleIndex = 5
        Me.Col_Freeze.Width = 121
        '
        'Col_Selection
        '
        Me.Col_Selection.Caption = "Col_Selection"
        Me.Col_Selection.ColumnEdit = Me.RepoBtnAction
        Me.Col_Selection.FieldName = "GridColumn8"
        Me.Col_Selection.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.Col_Selection.Name = "Col_Selection"
        Me.Col_Selection.OptionsColumn.ReadOnly = True
        Me.Col_Selection.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.Col_Selection.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.Col_Selection.Visible = True
        Me.Col_Selection.VisibleIndex = 6
        Me.Col_Selection.Width = 150
        '
        'RepoBtnAction
        '
        Me.RepoBtnAction.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions1.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RepoBtnAction.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Freeze", 100, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Freeze Unit"), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Unfreeze", 100, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), "Unfreeze unit")})
        Me.RepoBtnAction.Name = "RepoBtnAction"
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(30, 35)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(64, 13)
        Me.LblStockCode.TabIndex = 1
        Me.LblStockCode.Text = "LblStockCode"
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.CmbFreezeStock)
        Me.GrpHeader.Controls.Add(Me.LblStockCode)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(853, 90)
        Me.GrpHeader.TabIndex = 33
        Me.GrpHeader.Text = "GrpHeader"
        '
        'CmbFreezeStock
        '
        Me.CmbFreezeStock.Location = New System.Drawing.Point(139, 32)
        Me.CmbFreezeStock.Name = "CmbFreezeStock"
        Me.CmbFreezeStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFreezeStock.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFreezeStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFreezeStock.Properties.DropDownRows = 8
        Me.CmbFreezeStock.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFreezeStock.Properties.HotTrackItems = False
        Me.CmbFreezeStock.Properties.NullText = ""
        Me.CmbFreezeStock.Properties.PopupFormMinSize = New System.Drawing.Size(300, 0)
        Me.CmbFreezeStock.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFreezeStock.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFreezeStock.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFreezeStock.Size = New System.Drawing.Size(150, 20)
        Me.CmbFreezeStock.TabIndex = 7
        '
        'UcRPFreezeBonusUnitTrn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridFreeze)
        Me.Controls.Add(Me.GrpHeader)
        Me.Name = "UcRPFreezeBonusUnitTrn"
        Me.Size = New System.Drawing.Size(853, 557)
        CType(Me.GridFreeze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoBtnAction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.CmbFreezeStock.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFreeze As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewUnit As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Freeze As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Selection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepoBtnAction As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFreezeDT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbFreezeStock As FendarenControls.FendarenLookUpEdit
    Friend WithEvents Col_StockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_FundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_MasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_FreezeDT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Holding As DevExpress.XtraGrid.Columns.GridColumn
End Class
