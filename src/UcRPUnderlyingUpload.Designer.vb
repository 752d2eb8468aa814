<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPUnderlyingUpload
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition5 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition6 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gvColFileExist = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnMapFundCode = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpSource = New DevExpress.XtraEditors.GroupControl()
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.GridSource = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSource = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.GrpImportedData = New DevExpress.XtraEditors.GroupControl()
        Me.GridImported = New DevExpress.XtraGrid.GridControl()
        Me.GridViewImported = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColMarketYield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DvpUpload = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GrpInfo = New DevExpress.XtraEditors.GroupControl()
        Me.ListInfo = New DevExpress.XtraEditors.ListBoxControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSource.SuspendLayout()
        CType(Me.GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpImportedData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpImportedData.SuspendLayout()
        CType(Me.GridImported, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewImported, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        CType(Me.ListInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gvColFileExist
        '
        Me.gvColFileExist.Caption = "gvColFileExist"
        Me.gvColFileExist.FieldName = "FileExist"
        Me.gvColFileExist.MaxWidth = 200
        Me.gvColFileExist.Name = "gvColFileExist"
        Me.gvColFileExist.Visible = True
        Me.gvColFileExist.VisibleIndex = 1
        '
        'gvColStockCode
        '
        Me.gvColStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColStockCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 2
        '
        'gvColFundCode
        '
        Me.gvColFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.gvColFundCode.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnMapFundCode)
        Me.PanelControl1.Controls.Add(Me.BtnUpload)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 590)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1024, 60)
        Me.PanelControl1.TabIndex = 0
        '
        'BtnMapFundCode
        '
        Me.BtnMapFundCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnMapFundCode.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Mapping
        Me.BtnMapFundCode.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnMapFundCode.Location = New System.Drawing.Point(2, 2)
        Me.BtnMapFundCode.Name = "BtnMapFundCode"
        Me.BtnMapFundCode.Size = New System.Drawing.Size(100, 56)
        Me.BtnMapFundCode.TabIndex = 2
        Me.BtnMapFundCode.Text = "BtnMapFundCode"
        '
        'BtnUpload
        '
        Me.BtnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUpload.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Upload
        Me.BtnUpload.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnUpload.Location = New System.Drawing.Point(922, 2)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(100, 56)
        Me.BtnUpload.TabIndex = 3
        Me.BtnUpload.Text = "BtnUpload"
        Me.BtnUpload.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'GrpSource
        '
        Me.GrpSource.Controls.Add(Me.BtnImport)
        Me.GrpSource.Controls.Add(Me.GridSource)
        Me.GrpSource.Controls.Add(Me.DtpDate)
        Me.GrpSource.Controls.Add(Me.LblDate)
        Me.GrpSource.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpSource.Location = New System.Drawing.Point(0, 0)
        Me.GrpSource.Name = "GrpSource"
        Me.GrpSource.Size = New System.Drawing.Size(866, 180)
        Me.GrpSource.TabIndex = 1
        Me.GrpSource.Text = "GrpSource"
        '
        'BtnImport
        '
        Me.BtnImport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImport.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Import
        Me.BtnImport.Location = New System.Drawing.Point(240, 26)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(100, 39)
        ToolTipTitleItem1.Text = vbCrLf
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.BtnImport.SuperTip = SuperToolTip1
        Me.BtnImport.TabIndex = 1
        Me.BtnImport.Text = "BtnImport"
        '
        'GridSource
        '
        Me.GridSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridSource.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridSource.Location = New System.Drawing.Point(2, 76)
        Me.GridSource.MainView = Me.GridViewSource
        Me.GridSource.Name = "GridSource"
        Me.GridSource.Size = New System.Drawing.Size(862, 102)
        Me.GridSource.TabIndex = 8
        Me.GridSource.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSource})
        '
        'GridViewSource
        '
        Me.GridViewSource.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColManager, Me.gvColFileExist})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Column = Me.gvColFileExist
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Yes"
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.gvColFileExist
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition2.Value1 = "Yes"
        Me.GridViewSource.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.GridViewSource.GridControl = Me.GridSource
        Me.GridViewSource.Name = "GridViewSource"
        Me.GridViewSource.OptionsBehavior.Editable = False
        Me.GridViewSource.OptionsCustomization.AllowFilter = False
        Me.GridViewSource.OptionsCustomization.AllowGroup = False
        Me.GridViewSource.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewSource.OptionsView.ShowGroupPanel = False
        '
        'gvColManager
        '
        Me.gvColManager.Caption = "gvColManager"
        Me.gvColManager.FieldName = "ManagerName"
        Me.gvColManager.Name = "gvColManager"
        Me.gvColManager.Visible = True
        Me.gvColManager.VisibleIndex = 0
        '
        'DtpDate
        '
        Me.DtpDate.EditValue = Nothing
        Me.DtpDate.Location = New System.Drawing.Point(97, 27)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DtpDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpDate.Properties.Mask.BeepOnError = True
        Me.DtpDate.Properties.Mask.EditMask = "dd-MMM-yyyy"
        Me.DtpDate.Size = New System.Drawing.Size(125, 20)
        Me.DtpDate.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpUpload.SetValidationRule(Me.DtpDate, ConditionValidationRule1)
        '
        'LblDate
        '
        Me.LblDate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblDate.Location = New System.Drawing.Point(12, 29)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(79, 15)
        Me.LblDate.TabIndex = 5
        Me.LblDate.Text = "LblDate"
        '
        'GrpImportedData
        '
        Me.GrpImportedData.Controls.Add(Me.GridImported)
        Me.GrpImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpImportedData.Location = New System.Drawing.Point(0, 180)
        Me.GrpImportedData.Name = "GrpImportedData"
        Me.GrpImportedData.Size = New System.Drawing.Size(866, 410)
        Me.GrpImportedData.TabIndex = 2
        Me.GrpImportedData.Text = "GrpResult"
        '
        'GridImported
        '
        Me.GridImported.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridImported.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridImported.Location = New System.Drawing.Point(2, 20)
        Me.GridImported.MainView = Me.GridViewImported
        Me.GridImported.Name = "GridImported"
        Me.GridImported.Size = New System.Drawing.Size(862, 388)
        Me.GridImported.TabIndex = 0
        Me.GridImported.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewImported})
        '
        'GridViewImported
        '
        Me.GridViewImported.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColProductType, Me.gvColStockCode, Me.gvColUFV, Me.gvColCostFC, Me.gvColMarketValueFC, Me.gvColPrice, Me.gvColMaturityDate, Me.gvColMarketYield})
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.gvColStockCode
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "N/A"
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.gvColStockCode
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition4.Value1 = "N/A"
        StyleFormatCondition5.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition5.Appearance.Options.UseBackColor = True
        StyleFormatCondition5.ApplyToRow = True
        StyleFormatCondition5.Column = Me.gvColFundCode
        StyleFormatCondition5.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition5.Value1 = "N/A"
        StyleFormatCondition6.ApplyToRow = True
        StyleFormatCondition6.Column = Me.gvColFundCode
        StyleFormatCondition6.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition6.Value1 = "N/A"
        Me.GridViewImported.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition3, StyleFormatCondition4, StyleFormatCondition5, StyleFormatCondition6})
        Me.GridViewImported.GridControl = Me.GridImported
        Me.GridViewImported.GroupCount = 1
        Me.GridViewImported.Name = "GridViewImported"
        Me.GridViewImported.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewImported.OptionsBehavior.Editable = False
        Me.GridViewImported.OptionsCustomization.AllowFilter = False
        Me.GridViewImported.OptionsCustomization.AllowGroup = False
        Me.GridViewImported.OptionsCustomization.AllowSort = False
        Me.GridViewImported.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewImported.OptionsView.ShowGroupedColumns = True
        Me.GridViewImported.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColProductType
        '
        Me.gvColProductType.AppearanceCell.Options.UseTextOptions = True
        Me.gvColProductType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColProductType.Caption = "gvColProductType"
        Me.gvColProductType.FieldName = "qProductType"
        Me.gvColProductType.Name = "gvColProductType"
        Me.gvColProductType.Visible = True
        Me.gvColProductType.VisibleIndex = 1
        '
        'gvColUFV
        '
        Me.gvColUFV.AppearanceCell.Options.UseTextOptions = True
        Me.gvColUFV.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColUFV.Caption = "gvColUFV"
        Me.gvColUFV.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUFV.FieldName = "UnitFaceValue"
        Me.gvColUFV.Name = "gvColUFV"
        Me.gvColUFV.Visible = True
        Me.gvColUFV.VisibleIndex = 3
        '
        'gvColCostFC
        '
        Me.gvColCostFC.AppearanceCell.Options.UseTextOptions = True
        Me.gvColCostFC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColCostFC.Caption = "gvColCostFC"
        Me.gvColCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCostFC.FieldName = "CostFC"
        Me.gvColCostFC.Name = "gvColCostFC"
        Me.gvColCostFC.Visible = True
        Me.gvColCostFC.VisibleIndex = 4
        '
        'gvColMarketValueFC
        '
        Me.gvColMarketValueFC.AppearanceCell.Options.UseTextOptions = True
        Me.gvColMarketValueFC.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMarketValueFC.Caption = "gvColMarketValueFC"
        Me.gvColMarketValueFC.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMarketValueFC.FieldName = "MarketValueFC"
        Me.gvColMarketValueFC.Name = "gvColMarketValueFC"
        Me.gvColMarketValueFC.Visible = True
        Me.gvColMarketValueFC.VisibleIndex = 5
        '
        'gvColPrice
        '
        Me.gvColPrice.AppearanceCell.Options.UseTextOptions = True
        Me.gvColPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColPrice.Caption = "gvColPrice"
        Me.gvColPrice.DisplayFormat.FormatString = "{0:n}"
        Me.gvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColPrice.FieldName = "MarketPrice"
        Me.gvColPrice.Name = "gvColPrice"
        Me.gvColPrice.Visible = True
        Me.gvColPrice.VisibleIndex = 6
        '
        'gvColMaturityDate
        '
        Me.gvColMaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.gvColMaturityDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMaturityDate.Caption = "gvColMaturityDate"
        Me.gvColMaturityDate.FieldName = "MaturityDate"
        Me.gvColMaturityDate.Name = "gvColMaturityDate"
        Me.gvColMaturityDate.Visible = True
        Me.gvColMaturityDate.VisibleIndex = 7
        '
        'gvColMarketYield
        '
        Me.gvColMarketYield.AppearanceCell.Options.UseTextOptions = True
        Me.gvColMarketYield.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColMarketYield.Caption = "gvColMarketYield"
        Me.gvColMarketYield.DisplayFormat.FormatString = "{0:n}"
        Me.gvColMarketYield.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColMarketYield.FieldName = "MarketYTM"
        Me.gvColMarketYield.Name = "gvColMarketYield"
        Me.gvColMarketYield.Visible = True
        Me.gvColMarketYield.VisibleIndex = 8
        '
        'DvpUpload
        '
        Me.DvpUpload.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'GrpInfo
        '
        Me.GrpInfo.Controls.Add(Me.ListInfo)
        Me.GrpInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpInfo.Location = New System.Drawing.Point(0, 0)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(153, 590)
        Me.GrpInfo.TabIndex = 46
        Me.GrpInfo.Text = "GrpInfo"
        '
        'ListInfo
        '
        Me.ListInfo.Appearance.Options.UseTextOptions = True
        Me.ListInfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListInfo.Location = New System.Drawing.Point(2, 20)
        Me.ListInfo.Name = "ListInfo"
        Me.ListInfo.Size = New System.Drawing.Size(149, 568)
        ToolTipTitleItem2.Text = "Processing Information"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Processing Information."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.ListInfo.SuperTip = SuperToolTip2
        Me.ListInfo.TabIndex = 5
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrpImportedData)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GrpSource)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GrpInfo)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1024, 590)
        Me.SplitContainerControl1.SplitterPosition = 866
        Me.SplitContainerControl1.TabIndex = 47
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'UcRPUnderlyingUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcRPUnderlyingUpload"
        Me.Size = New System.Drawing.Size(1024, 650)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSource.ResumeLayout(False)
        CType(Me.GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpImportedData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpImportedData.ResumeLayout(False)
        CType(Me.GridImported, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewImported, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        CType(Me.ListInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpSource As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridSource As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSource As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrpImportedData As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridImported As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewImported As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DvpUpload As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListInfo As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents gvColManager As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFileExist As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnMapFundCode As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColMarketYield As DevExpress.XtraGrid.Columns.GridColumn
End Class
