<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRUPACStrategyInput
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gccTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpFundStrategy = New DevExpress.XtraEditors.GroupControl()
        Me.gcFundStrategy = New DevExpress.XtraGrid.GridControl()
        Me.gvFundStrategy = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccuFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCashPool = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPool10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPoolTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExtraPool = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcValidation = New DevExpress.XtraEditors.GroupControl()
        Me.lstRemarks = New DevExpress.XtraEditors.ListBoxControl()
        Me.grpStrategyInfo = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnChangeDate = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPoolID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPoolID = New FendarenControls.FendarenLookUpEdit()
        Me.dtpStrategyDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpFundStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFundStrategy.SuspendLayout()
        CType(Me.gcFundStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFundStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gcValidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcValidation.SuspendLayout()
        CType(Me.lstRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpStrategyInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStrategyInfo.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStrategyDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStrategyDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccTotal
        '
        Me.gccTotal.AppearanceCell.BackColor = System.Drawing.Color.Transparent
        Me.gccTotal.AppearanceCell.Options.UseBackColor = True
        Me.gccTotal.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
        Me.gccTotal.AppearanceHeader.Options.UseBackColor = True
        Me.gccTotal.Caption = "gccTotal"
        Me.gccTotal.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTotal.FieldName = "Total"
        Me.gccTotal.Name = "gccTotal"
        Me.gccTotal.OptionsColumn.AllowEdit = False
        Me.gccTotal.UnboundExpression = "[CashPool] + [Pool2] + [Pool3] + [Pool4] + [Pool5] + [Pool6] + [Pool7] + [Pool8] " & _
            "+ [Pool9] + [Pool10]"
        Me.gccTotal.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.gccTotal.Visible = True
        Me.gccTotal.VisibleIndex = 11
        Me.gccTotal.Width = 88
        '
        'gccCloseFlag
        '
        Me.gccCloseFlag.AppearanceCell.Options.UseTextOptions = True
        Me.gccCloseFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCloseFlag.Caption = "gccCloseFlag"
        Me.gccCloseFlag.FieldName = "CloseFlag"
        Me.gccCloseFlag.Name = "gccCloseFlag"
        Me.gccCloseFlag.OptionsColumn.AllowEdit = False
        Me.gccCloseFlag.OptionsColumn.ReadOnly = True
        Me.gccCloseFlag.Visible = True
        Me.gccCloseFlag.VisibleIndex = 12
        '
        'grpFundStrategy
        '
        Me.grpFundStrategy.Controls.Add(Me.gcFundStrategy)
        Me.grpFundStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFundStrategy.Location = New System.Drawing.Point(2, 2)
        Me.grpFundStrategy.Name = "grpFundStrategy"
        Me.grpFundStrategy.Size = New System.Drawing.Size(874, 371)
        Me.grpFundStrategy.TabIndex = 5
        Me.grpFundStrategy.Text = "grpFundStrategy"
        '
        'gcFundStrategy
        '
        Me.gcFundStrategy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFundStrategy.Location = New System.Drawing.Point(2, 20)
        Me.gcFundStrategy.MainView = Me.gvFundStrategy
        Me.gcFundStrategy.Name = "gcFundStrategy"
        Me.gcFundStrategy.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcFundStrategy.Size = New System.Drawing.Size(870, 349)
        Me.gcFundStrategy.TabIndex = 7
        Me.gcFundStrategy.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFundStrategy})
        '
        'gvFundStrategy
        '
        Me.gvFundStrategy.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvFundStrategy.Appearance.EvenRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gvFundStrategy.Appearance.EvenRow.BorderColor = System.Drawing.Color.White
        Me.gvFundStrategy.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvFundStrategy.Appearance.EvenRow.Options.UseBorderColor = True
        Me.gvFundStrategy.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.gvFundStrategy.Appearance.OddRow.Options.UseBackColor = True
        Me.gvFundStrategy.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.gvFundStrategy.Appearance.SelectedRow.Options.UseForeColor = True
        Me.gvFundStrategy.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccuFundCode, Me.gccCashPool, Me.gccPool2, Me.gccPool3, Me.gccPool4, Me.gccPool5, Me.gccPool6, Me.gccPool7, Me.gccPool8, Me.gccPool9, Me.gccPool10, Me.gccTotal, Me.gccPoolTotal, Me.gccExtraPool, Me.gccCloseFlag})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccTotal
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.NotEqual
        StyleFormatCondition1.Value1 = 100
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.gccCloseFlag
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "T"
        Me.gvFundStrategy.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.gvFundStrategy.GridControl = Me.gcFundStrategy
        Me.gvFundStrategy.Name = "gvFundStrategy"
        Me.gvFundStrategy.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFundStrategy.OptionsView.EnableAppearanceEvenRow = True
        Me.gvFundStrategy.OptionsView.EnableAppearanceOddRow = True
        Me.gvFundStrategy.OptionsView.ShowGroupPanel = False
        '
        'gccuFundCode
        '
        Me.gccuFundCode.Caption = "gccuFundCode"
        Me.gccuFundCode.FieldName = "uFundCode"
        Me.gccuFundCode.Name = "gccuFundCode"
        Me.gccuFundCode.Visible = True
        Me.gccuFundCode.VisibleIndex = 0
        Me.gccuFundCode.Width = 103
        '
        'gccCashPool
        '
        Me.gccCashPool.Caption = "gccCashPool"
        Me.gccCashPool.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccCashPool.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCashPool.FieldName = "CashPool"
        Me.gccCashPool.Name = "gccCashPool"
        Me.gccCashPool.Visible = True
        Me.gccCashPool.VisibleIndex = 1
        Me.gccCashPool.Width = 88
        '
        'gccPool2
        '
        Me.gccPool2.Caption = "gccPool2"
        Me.gccPool2.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool2.FieldName = "Pool2"
        Me.gccPool2.Name = "gccPool2"
        Me.gccPool2.Visible = True
        Me.gccPool2.VisibleIndex = 2
        Me.gccPool2.Width = 88
        '
        'gccPool3
        '
        Me.gccPool3.Caption = "gccPool3"
        Me.gccPool3.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool3.FieldName = "Pool3"
        Me.gccPool3.Name = "gccPool3"
        Me.gccPool3.Visible = True
        Me.gccPool3.VisibleIndex = 3
        Me.gccPool3.Width = 88
        '
        'gccPool4
        '
        Me.gccPool4.Caption = "gccPool4"
        Me.gccPool4.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool4.FieldName = "Pool4"
        Me.gccPool4.Name = "gccPool4"
        Me.gccPool4.Visible = True
        Me.gccPool4.VisibleIndex = 4
        Me.gccPool4.Width = 88
        '
        'gccPool5
        '
        Me.gccPool5.Caption = "gccPool5"
        Me.gccPool5.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool5.FieldName = "Pool5"
        Me.gccPool5.Name = "gccPool5"
        Me.gccPool5.Visible = True
        Me.gccPool5.VisibleIndex = 5
        Me.gccPool5.Width = 88
        '
        'gccPool6
        '
        Me.gccPool6.Caption = "gccPool6"
        Me.gccPool6.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool6.FieldName = "Pool6"
        Me.gccPool6.Name = "gccPool6"
        Me.gccPool6.Visible = True
        Me.gccPool6.VisibleIndex = 6
        Me.gccPool6.Width = 88
        '
        'gccPool7
        '
        Me.gccPool7.Caption = "gccPool7"
        Me.gccPool7.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool7.FieldName = "Pool7"
        Me.gccPool7.Name = "gccPool7"
        Me.gccPool7.Visible = True
        Me.gccPool7.VisibleIndex = 7
        Me.gccPool7.Width = 88
        '
        'gccPool8
        '
        Me.gccPool8.Caption = "gccPool8"
        Me.gccPool8.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool8.FieldName = "Pool8"
        Me.gccPool8.Name = "gccPool8"
        Me.gccPool8.Visible = True
        Me.gccPool8.VisibleIndex = 8
        Me.gccPool8.Width = 88
        '
        'gccPool9
        '
        Me.gccPool9.Caption = "gccPool9"
        Me.gccPool9.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool9.FieldName = "Pool9"
        Me.gccPool9.Name = "gccPool9"
        Me.gccPool9.Visible = True
        Me.gccPool9.VisibleIndex = 9
        Me.gccPool9.Width = 88
        '
        'gccPool10
        '
        Me.gccPool10.Caption = "gccPool10"
        Me.gccPool10.DisplayFormat.FormatString = "###.#0;(###.#0);0.00"
        Me.gccPool10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPool10.FieldName = "Pool10"
        Me.gccPool10.Name = "gccPool10"
        Me.gccPool10.Visible = True
        Me.gccPool10.VisibleIndex = 10
        Me.gccPool10.Width = 107
        '
        'gccPoolTotal
        '
        Me.gccPoolTotal.Caption = "Pool Total (%)"
        Me.gccPoolTotal.DisplayFormat.FormatString = "n2"
        Me.gccPoolTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPoolTotal.FieldName = "PoolTotal"
        Me.gccPoolTotal.Name = "gccPoolTotal"
        '
        'gccExtraPool
        '
        Me.gccExtraPool.Caption = "ExtraValue"
        Me.gccExtraPool.FieldName = "ExtraPool"
        Me.gccExtraPool.Name = "gccExtraPool"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.grpStrategyInfo)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1173, 480)
        Me.PanelControl1.TabIndex = 49
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.grpFundStrategy)
        Me.PanelControl2.Controls.Add(Me.gcValidation)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 103)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1169, 375)
        Me.PanelControl2.TabIndex = 51
        '
        'gcValidation
        '
        Me.gcValidation.Controls.Add(Me.lstRemarks)
        Me.gcValidation.Dock = System.Windows.Forms.DockStyle.Right
        Me.gcValidation.Location = New System.Drawing.Point(876, 2)
        Me.gcValidation.Name = "gcValidation"
        Me.gcValidation.Size = New System.Drawing.Size(291, 371)
        Me.gcValidation.TabIndex = 6
        Me.gcValidation.Text = "gcValidation"
        '
        'lstRemarks
        '
        Me.lstRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRemarks.Appearance.ForeColor = System.Drawing.Color.SteelBlue
        Me.lstRemarks.Appearance.Options.UseFont = True
        Me.lstRemarks.Appearance.Options.UseForeColor = True
        Me.lstRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRemarks.Location = New System.Drawing.Point(2, 20)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(287, 349)
        Me.lstRemarks.TabIndex = 8
        '
        'grpStrategyInfo
        '
        Me.grpStrategyInfo.Controls.Add(Me.PanelControl4)
        Me.grpStrategyInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpStrategyInfo.Location = New System.Drawing.Point(2, 2)
        Me.grpStrategyInfo.Name = "grpStrategyInfo"
        Me.grpStrategyInfo.Size = New System.Drawing.Size(1169, 101)
        Me.grpStrategyInfo.TabIndex = 10
        Me.grpStrategyInfo.Text = "grpStrategyInfo"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.btnChangeDate)
        Me.PanelControl4.Controls.Add(Me.lblPoolID)
        Me.PanelControl4.Controls.Add(Me.cmbPoolID)
        Me.PanelControl4.Controls.Add(Me.dtpStrategyDate)
        Me.PanelControl4.Controls.Add(Me.lblValueDate)
        Me.PanelControl4.Controls.Add(Me.btnBrowse)
        Me.PanelControl4.Controls.Add(Me.btnCancel)
        Me.PanelControl4.Controls.Add(Me.btnSave)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(2, 36)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1165, 63)
        Me.PanelControl4.TabIndex = 50
        '
        'btnChangeDate
        '
        Me.btnChangeDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnChangeDate.Image = My.Resources.Resources.Calendar
        Me.btnChangeDate.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnChangeDate.Location = New System.Drawing.Point(802, 0)
        Me.btnChangeDate.Name = "btnChangeDate"
        Me.btnChangeDate.Size = New System.Drawing.Size(90, 63)
        Me.btnChangeDate.TabIndex = 54
        Me.btnChangeDate.Text = "btnChangeDate"
        '
        'lblPoolID
        '
        Me.lblPoolID.Location = New System.Drawing.Point(20, 9)
        Me.lblPoolID.Name = "lblPoolID"
        Me.lblPoolID.Size = New System.Drawing.Size(41, 13)
        Me.lblPoolID.TabIndex = 53
        Me.lblPoolID.Text = "lblPoolID"
        '
        'cmbPoolID
        '
        Me.cmbPoolID.Location = New System.Drawing.Point(142, 4)
        Me.cmbPoolID.Name = "cmbPoolID"
        Me.cmbPoolID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPoolID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPoolID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbPoolID.Properties.DropDownRows = 8
        Me.cmbPoolID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbPoolID.Properties.HotTrackItems = False
        Me.cmbPoolID.Properties.NullText = ""
        Me.cmbPoolID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbPoolID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPoolID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPoolID.Size = New System.Drawing.Size(133, 20)
        Me.cmbPoolID.TabIndex = 50
        '
        'dtpStrategyDate
        '
        Me.dtpStrategyDate.EditValue = Nothing
        Me.dtpStrategyDate.Location = New System.Drawing.Point(142, 30)
        Me.dtpStrategyDate.Name = "dtpStrategyDate"
        Me.dtpStrategyDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStrategyDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStrategyDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStrategyDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStrategyDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpStrategyDate.TabIndex = 51
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(20, 31)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 52
        Me.lblValueDate.Text = "lblValueDate"
        '
        'btnBrowse
        '
        Me.btnBrowse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBrowse.Image = My.Resources.Resources.Fendaren_Search
        Me.btnBrowse.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(892, 0)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(90, 63)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "btnBrowse"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(982, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 63)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "btnCancel"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(1072, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 63)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "btnSave"
        '
        'UcRUPACStrategyInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "UcRUPACStrategyInput"
        Me.Size = New System.Drawing.Size(1173, 480)
        CType(Me.grpFundStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFundStrategy.ResumeLayout(False)
        CType(Me.gcFundStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFundStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gcValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcValidation.ResumeLayout(False)
        CType(Me.lstRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpStrategyInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStrategyInfo.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.cmbPoolID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStrategyDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStrategyDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFundStrategy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFundStrategy As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFundStrategy As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccuFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCashPool As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPool10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccPoolTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents gcValidation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gccExtraPool As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCloseFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grpStrategyInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblPoolID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPoolID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpStrategyDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnChangeDate As DevExpress.XtraEditors.SimpleButton

End Class
