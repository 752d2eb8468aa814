<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSBLTransactionList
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
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSBLTransactionList))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GridSecLending = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColTranType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLendingFeeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Selection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gvColSettFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSecCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GridSecLending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilter.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridSecLending
        '
        Me.GridSecLending.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSecLending.Location = New System.Drawing.Point(0, 112)
        Me.GridSecLending.MainView = Me.GridView
        Me.GridSecLending.Name = "GridSecLending"
        Me.GridSecLending.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit})
        Me.GridSecLending.Size = New System.Drawing.Size(800, 488)
        Me.GridSecLending.TabIndex = 1
        Me.GridSecLending.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColTranType, Me.gvColqTrnCode, Me.gvColqCPCode, Me.gvColqStockCode, Me.gvColqFundCode, Me.gvColParcelID, Me.gvColTradeDate, Me.gvColSettleDate, Me.gvColMaturityDate, Me.gvColUnitFaceValue, Me.gvColLendingFeeRate, Me.Selection, Me.gvColSettFlag})
        Me.GridView.GridControl = Me.GridSecLending
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColTranType, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColMaturityDate, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColqStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColTranType
        '
        Me.gvColTranType.Caption = "gvColTranType"
        Me.gvColTranType.FieldName = "TranType"
        Me.gvColTranType.Name = "gvColTranType"
        Me.gvColTranType.OptionsColumn.AllowEdit = False
        Me.gvColTranType.Visible = True
        Me.gvColTranType.VisibleIndex = 0
        '
        'gvColqTrnCode
        '
        Me.gvColqTrnCode.Caption = "gvColqTrnCode"
        Me.gvColqTrnCode.FieldName = "qTrnCode"
        Me.gvColqTrnCode.Name = "gvColqTrnCode"
        Me.gvColqTrnCode.OptionsColumn.AllowEdit = False
        '
        'gvColqCPCode
        '
        Me.gvColqCPCode.Caption = "gvColqCPCode"
        Me.gvColqCPCode.FieldName = "qCPCode"
        Me.gvColqCPCode.Name = "gvColqCPCode"
        Me.gvColqCPCode.OptionsColumn.AllowEdit = False
        Me.gvColqCPCode.Visible = True
        Me.gvColqCPCode.VisibleIndex = 1
        '
        'gvColqStockCode
        '
        Me.gvColqStockCode.Caption = "gvColqStockCode"
        Me.gvColqStockCode.FieldName = "qStockCode"
        Me.gvColqStockCode.Name = "gvColqStockCode"
        Me.gvColqStockCode.OptionsColumn.AllowEdit = False
        Me.gvColqStockCode.Visible = True
        Me.gvColqStockCode.VisibleIndex = 2
        '
        'gvColqFundCode
        '
        Me.gvColqFundCode.Caption = "gvColqFundCode"
        Me.gvColqFundCode.FieldName = "qFundCode"
        Me.gvColqFundCode.Name = "gvColqFundCode"
        Me.gvColqFundCode.OptionsColumn.AllowEdit = False
        Me.gvColqFundCode.Visible = True
        Me.gvColqFundCode.VisibleIndex = 3
        '
        'gvColParcelID
        '
        Me.gvColParcelID.Caption = "gvColParcelID"
        Me.gvColParcelID.FieldName = "ParcelID"
        Me.gvColParcelID.Name = "gvColParcelID"
        Me.gvColParcelID.OptionsColumn.AllowEdit = False
        Me.gvColParcelID.Visible = True
        Me.gvColParcelID.VisibleIndex = 4
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "gvColTradeDate"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 5
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.Caption = "gvColSettleDate"
        Me.gvColSettleDate.FieldName = "PayDate"
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.OptionsColumn.AllowEdit = False
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.VisibleIndex = 6
        '
        'gvColMaturityDate
        '
        Me.gvColMaturityDate.Caption = "gvColMaturityDate"
        Me.gvColMaturityDate.FieldName = "MaturityDate"
        Me.gvColMaturityDate.Name = "gvColMaturityDate"
        Me.gvColMaturityDate.OptionsColumn.AllowEdit = False
        Me.gvColMaturityDate.Visible = True
        Me.gvColMaturityDate.VisibleIndex = 7
        '
        'gvColUnitFaceValue
        '
        Me.gvColUnitFaceValue.Caption = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gvColUnitFaceValue.Name = "gvColUnitFaceValue"
        Me.gvColUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gvColUnitFaceValue.Visible = True
        Me.gvColUnitFaceValue.VisibleIndex = 8
        '
        'gvColLendingFeeRate
        '
        Me.gvColLendingFeeRate.Caption = "gvColLendingFeeRate"
        Me.gvColLendingFeeRate.FieldName = "TranYTM"
        Me.gvColLendingFeeRate.Name = "gvColLendingFeeRate"
        Me.gvColLendingFeeRate.OptionsColumn.AllowEdit = False
        Me.gvColLendingFeeRate.Visible = True
        Me.gvColLendingFeeRate.VisibleIndex = 9
        '
        'Selection
        '
        Me.Selection.Caption = "Selection"
        Me.Selection.ColumnEdit = Me.RepositoryItemButtonEdit
        Me.Selection.MinWidth = 200
        Me.Selection.Name = "Selection"
        Me.Selection.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.Selection.Visible = True
        Me.Selection.VisibleIndex = 10
        Me.Selection.Width = 200
        '
        'RepositoryItemButtonEdit
        '
        Me.RepositoryItemButtonEdit.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions1.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        EditorButtonImageOptions3.EnableTransparency = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
        EditorButtonImageOptions3.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RepositoryItemButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Reverse", 100, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Click To Reverse", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Split", 100, True, False, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Clict to Split", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Edit", 100, True, True, True, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "Click To Edit", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit.Name = "RepositoryItemButtonEdit"
        '
        'gvColSettFlag
        '
        Me.gvColSettFlag.Caption = "gvColSettFlag"
        Me.gvColSettFlag.FieldName = "SettFlag"
        Me.gvColSettFlag.Name = "gvColSettFlag"
        '
        'lblSecCode
        '
        Me.lblSecCode.Appearance.Image = CType(resources.GetObject("lblSecCode.Appearance.Image"), System.Drawing.Image)
        Me.lblSecCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSecCode.Appearance.Options.UseImage = True
        Me.lblSecCode.Appearance.Options.UseImageAlign = True
        Me.lblSecCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSecCode.Location = New System.Drawing.Point(32, 67)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(125, 22)
        Me.lblSecCode.TabIndex = 1
        Me.lblSecCode.Text = "lblSecCode"
        '
        'cmbSecCode
        '
        Me.cmbSecCode.Location = New System.Drawing.Point(162, 68)
        Me.cmbSecCode.Name = "cmbSecCode"
        EditorButtonImageOptions4.EnableTransparency = False
        Me.cmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSecCode.Properties.DropDownRows = 8
        Me.cmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSecCode.Properties.HotTrackItems = False
        Me.cmbSecCode.Properties.NullText = ""
        Me.cmbSecCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSecCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSecCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSecCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbSecCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.cmbSecCode, ConditionValidationRule1)
        '
        'btnNew
        '
        Me.btnNew.ImageOptions.Image = CType(resources.GetObject("btnNew.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(72, 17)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(100, 56)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "btnNew"
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.BtnSearch)
        Me.GrpFilter.Controls.Add(Me.cmbFundCode)
        Me.GrpFilter.Controls.Add(Me.lblFundCode)
        Me.GrpFilter.Controls.Add(Me.PanelControl1)
        Me.GrpFilter.Controls.Add(Me.cmbSecCode)
        Me.GrpFilter.Controls.Add(Me.lblSecCode)
        Me.GrpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilter.Location = New System.Drawing.Point(0, 0)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(800, 112)
        Me.GrpFilter.TabIndex = 0
        Me.GrpFilter.Text = "GrpFilter"
        '
        'BtnSearch
        '
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSearch.Location = New System.Drawing.Point(323, 37)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 56)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "BtnSearch"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(162, 42)
        Me.cmbFundCode.Name = "cmbFundCode"
        EditorButtonImageOptions5.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.cmbFundCode, ConditionValidationRule2)
        '
        'lblFundCode
        '
        Me.lblFundCode.Appearance.Image = CType(resources.GetObject("lblFundCode.Appearance.Image"), System.Drawing.Image)
        Me.lblFundCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFundCode.Appearance.Options.UseImage = True
        Me.lblFundCode.Appearance.Options.UseImageAlign = True
        Me.lblFundCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFundCode.Location = New System.Drawing.Point(32, 41)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(125, 22)
        Me.lblFundCode.TabIndex = 14
        Me.lblFundCode.Text = "lblFundCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnNew)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(623, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(175, 89)
        Me.PanelControl1.TabIndex = 13
        '
        'dvpSearch
        '
        Me.dvpSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRSBLTransactionList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridSecLending)
        Me.Controls.Add(Me.GrpFilter)
        Me.Name = "UcRSBLTransactionList"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.GridSecLending, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilter.ResumeLayout(False)
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridSecLending As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvColParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLendingFeeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Selection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents gvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gvColTranType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettFlag As DevExpress.XtraGrid.Columns.GridColumn
End Class
