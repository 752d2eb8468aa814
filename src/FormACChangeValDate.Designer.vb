<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormACChangeValDate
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
        Me.gccCloseFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormACChangeValDate))
        Me.TCChangeValDate = New DevExpress.XtraTab.XtraTabControl()
        Me.TPChangeDate = New DevExpress.XtraTab.XtraTabPage()
        Me.gcEdit = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpNewValDate = New DevExpress.XtraEditors.DateEdit()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.lblNewValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcFilterInfo = New DevExpress.XtraEditors.GroupControl()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.gcSelectBy = New DevExpress.XtraEditors.GroupControl()
        Me.RGSelectBy = New DevExpress.XtraEditors.RadioGroup()
        Me.cmbSelectBy = New FendarenControls.FendarenLookUpEdit()
        Me.dtpCurrValDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSelectBy = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcACTrnNStrategy = New DevExpress.XtraGrid.GridControl()
        Me.gvACTrnNStrategy = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccuFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccuFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPoolID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTypeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TPCreateTrn = New DevExpress.XtraTab.XtraTabPage()
        Me.dtpLastValDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblLastValDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveNew = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpValDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbuFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lbluFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TCChangeValDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TCChangeValDate.SuspendLayout()
        Me.TPChangeDate.SuspendLayout()
        CType(Me.gcEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcEdit.SuspendLayout()
        CType(Me.dtpNewValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNewValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcFilterInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcFilterInfo.SuspendLayout()
        CType(Me.gcSelectBy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSelectBy.SuspendLayout()
        CType(Me.RGSelectBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelectBy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCurrValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCurrValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcACTrnNStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvACTrnNStrategy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPCreateTrn.SuspendLayout()
        CType(Me.dtpLastValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLastValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbuFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccCloseFlag
        '
        Me.gccCloseFlag.Caption = "gccCloseFlag"
        Me.gccCloseFlag.FieldName = "CloseFlag"
        Me.gccCloseFlag.Name = "gccCloseFlag"
        Me.gccCloseFlag.OptionsColumn.AllowEdit = False
        Me.gccCloseFlag.OptionsColumn.ReadOnly = True
        Me.gccCloseFlag.Visible = True
        Me.gccCloseFlag.VisibleIndex = 5
        Me.gccCloseFlag.Width = 76
        '
        'TCChangeValDate
        '
        Me.TCChangeValDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCChangeValDate.Location = New System.Drawing.Point(0, 0)
        Me.TCChangeValDate.Name = "TCChangeValDate"
        Me.TCChangeValDate.SelectedTabPage = Me.TPChangeDate
        Me.TCChangeValDate.Size = New System.Drawing.Size(735, 420)
        Me.TCChangeValDate.TabIndex = 0
        Me.TCChangeValDate.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TPChangeDate, Me.TPCreateTrn})
        '
        'TPChangeDate
        '
        Me.TPChangeDate.Controls.Add(Me.gcEdit)
        Me.TPChangeDate.Controls.Add(Me.gcFilterInfo)
        Me.TPChangeDate.Controls.Add(Me.gcACTrnNStrategy)
        Me.TPChangeDate.Name = "TPChangeDate"
        Me.TPChangeDate.Size = New System.Drawing.Size(729, 392)
        Me.TPChangeDate.Text = "TPChangeDate"
        '
        'gcEdit
        '
        Me.gcEdit.Controls.Add(Me.btnSave)
        Me.gcEdit.Controls.Add(Me.btnCancel)
        Me.gcEdit.Controls.Add(Me.dtpNewValDate)
        Me.gcEdit.Controls.Add(Me.chkAll)
        Me.gcEdit.Controls.Add(Me.lblNewValueDate)
        Me.gcEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcEdit.Location = New System.Drawing.Point(391, 0)
        Me.gcEdit.Name = "gcEdit"
        Me.gcEdit.Size = New System.Drawing.Size(338, 195)
        Me.gcEdit.TabIndex = 21
        Me.gcEdit.Text = "gcEdit"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(189, 114)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(66, 65)
        ToolTipTitleItem11.Text = "Save"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Click here to save new changes"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.btnSave.SuperTip = SuperToolTip11
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(257, 114)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(66, 65)
        ToolTipTitleItem12.Text = "Cancel"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Click here to clear/cancel changes made"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.btnCancel.SuperTip = SuperToolTip12
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "btnCancel"
        '
        'dtpNewValDate
        '
        Me.dtpNewValDate.EditValue = Nothing
        Me.dtpNewValDate.Location = New System.Drawing.Point(139, 38)
        Me.dtpNewValDate.Name = "dtpNewValDate"
        Me.dtpNewValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNewValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNewValDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpNewValDate.TabIndex = 4
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(20, 69)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(149, 19)
        Me.chkAll.TabIndex = 5
        '
        'lblNewValueDate
        '
        Me.lblNewValueDate.Location = New System.Drawing.Point(22, 41)
        Me.lblNewValueDate.Name = "lblNewValueDate"
        Me.lblNewValueDate.Size = New System.Drawing.Size(80, 13)
        Me.lblNewValueDate.TabIndex = 18
        Me.lblNewValueDate.Text = "lblNewValueDate"
        '
        'gcFilterInfo
        '
        Me.gcFilterInfo.Controls.Add(Me.btnBrowse)
        Me.gcFilterInfo.Controls.Add(Me.gcSelectBy)
        Me.gcFilterInfo.Controls.Add(Me.cmbSelectBy)
        Me.gcFilterInfo.Controls.Add(Me.dtpCurrValDate)
        Me.gcFilterInfo.Controls.Add(Me.lblSelectBy)
        Me.gcFilterInfo.Controls.Add(Me.lblCurrValueDate)
        Me.gcFilterInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.gcFilterInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcFilterInfo.Name = "gcFilterInfo"
        Me.gcFilterInfo.Size = New System.Drawing.Size(391, 195)
        Me.gcFilterInfo.TabIndex = 20
        Me.gcFilterInfo.Text = "gcFilterInfo"
        '
        'btnBrowse
        '
        Me.btnBrowse.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnBrowse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBrowse.Location = New System.Drawing.Point(312, 114)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(66, 65)
        Me.btnBrowse.TabIndex = 3
        Me.btnBrowse.Text = "btnBrowse"
        '
        'gcSelectBy
        '
        Me.gcSelectBy.Controls.Add(Me.RGSelectBy)
        Me.gcSelectBy.Location = New System.Drawing.Point(20, 71)
        Me.gcSelectBy.Name = "gcSelectBy"
        Me.gcSelectBy.Size = New System.Drawing.Size(266, 54)
        Me.gcSelectBy.TabIndex = 16
        Me.gcSelectBy.Text = "gcSelectBy"
        '
        'RGSelectBy
        '
        Me.RGSelectBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RGSelectBy.Location = New System.Drawing.Point(2, 20)
        Me.RGSelectBy.Name = "RGSelectBy"
        Me.RGSelectBy.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RGSelectBy.Properties.Appearance.Options.UseBackColor = True
        Me.RGSelectBy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "rgSelectBy_uFundCode"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "rgSelectBy_PoolID")})
        Me.RGSelectBy.Size = New System.Drawing.Size(262, 32)
        Me.RGSelectBy.TabIndex = 1
        '
        'cmbSelectBy
        '
        Me.cmbSelectBy.Location = New System.Drawing.Point(153, 139)
        Me.cmbSelectBy.Name = "cmbSelectBy"
        Me.cmbSelectBy.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSelectBy.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSelectBy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSelectBy.Properties.DropDownRows = 8
        Me.cmbSelectBy.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbSelectBy.Properties.HotTrackItems = False
        Me.cmbSelectBy.Properties.NullText = ""
        Me.cmbSelectBy.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSelectBy.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSelectBy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSelectBy.Size = New System.Drawing.Size(133, 20)
        Me.cmbSelectBy.TabIndex = 2
        '
        'dtpCurrValDate
        '
        Me.dtpCurrValDate.EditValue = Nothing
        Me.dtpCurrValDate.Location = New System.Drawing.Point(153, 38)
        Me.dtpCurrValDate.Name = "dtpCurrValDate"
        Me.dtpCurrValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCurrValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCurrValDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpCurrValDate.TabIndex = 0
        '
        'lblSelectBy
        '
        Me.lblSelectBy.Location = New System.Drawing.Point(22, 142)
        Me.lblSelectBy.Name = "lblSelectBy"
        Me.lblSelectBy.Size = New System.Drawing.Size(51, 13)
        Me.lblSelectBy.TabIndex = 15
        Me.lblSelectBy.Text = "lblSelectBy"
        '
        'lblCurrValueDate
        '
        Me.lblCurrValueDate.Location = New System.Drawing.Point(22, 41)
        Me.lblCurrValueDate.Name = "lblCurrValueDate"
        Me.lblCurrValueDate.Size = New System.Drawing.Size(80, 13)
        Me.lblCurrValueDate.TabIndex = 14
        Me.lblCurrValueDate.Text = "lblCurrValueDate"
        '
        'gcACTrnNStrategy
        '
        Me.gcACTrnNStrategy.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gcACTrnNStrategy.Location = New System.Drawing.Point(0, 195)
        Me.gcACTrnNStrategy.MainView = Me.gvACTrnNStrategy
        Me.gcACTrnNStrategy.Name = "gcACTrnNStrategy"
        Me.gcACTrnNStrategy.Size = New System.Drawing.Size(729, 197)
        Me.gcACTrnNStrategy.TabIndex = 8
        Me.gcACTrnNStrategy.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvACTrnNStrategy})
        '
        'gvACTrnNStrategy
        '
        Me.gvACTrnNStrategy.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccuFundCode, Me.gccuFundName, Me.gccPoolID, Me.gccType, Me.gccValueDate, Me.gccCloseFlag, Me.gccTypeName})
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.Column = Me.gccCloseFlag
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "T"
        Me.gvACTrnNStrategy.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition2})
        Me.gvACTrnNStrategy.GridControl = Me.gcACTrnNStrategy
        Me.gvACTrnNStrategy.GroupCount = 1
        Me.gvACTrnNStrategy.Name = "gvACTrnNStrategy"
        Me.gvACTrnNStrategy.OptionsView.ShowGroupPanel = False
        Me.gvACTrnNStrategy.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccuFundCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 56
        '
        'gccuFundCode
        '
        Me.gccuFundCode.Caption = "uFund Code"
        Me.gccuFundCode.FieldName = "uFundCode"
        Me.gccuFundCode.Name = "gccuFundCode"
        Me.gccuFundCode.OptionsColumn.AllowEdit = False
        Me.gccuFundCode.OptionsColumn.ReadOnly = True
        '
        'gccuFundName
        '
        Me.gccuFundName.Caption = "gccuFundName"
        Me.gccuFundName.FieldName = "uFundName"
        Me.gccuFundName.Name = "gccuFundName"
        Me.gccuFundName.Visible = True
        Me.gccuFundName.VisibleIndex = 1
        Me.gccuFundName.Width = 202
        '
        'gccPoolID
        '
        Me.gccPoolID.Caption = "gccPoolID"
        Me.gccPoolID.FieldName = "qPoolID"
        Me.gccPoolID.Name = "gccPoolID"
        Me.gccPoolID.Visible = True
        Me.gccPoolID.VisibleIndex = 3
        Me.gccPoolID.Width = 113
        '
        'gccType
        '
        Me.gccType.Caption = "Type"
        Me.gccType.FieldName = "TrnType"
        Me.gccType.Name = "gccType"
        Me.gccType.OptionsColumn.AllowEdit = False
        Me.gccType.OptionsColumn.ReadOnly = True
        Me.gccType.Width = 120
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "gccValueDate"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.OptionsColumn.ReadOnly = True
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 4
        Me.gccValueDate.Width = 133
        '
        'gccTypeName
        '
        Me.gccTypeName.Caption = "gccTypeName"
        Me.gccTypeName.FieldName = "gccTypeName"
        Me.gccTypeName.Name = "gccTypeName"
        Me.gccTypeName.UnboundExpression = "Iif([TrnType] == 'PRICE','uFund Price','uFund Strategy' )"
        Me.gccTypeName.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.gccTypeName.Visible = True
        Me.gccTypeName.VisibleIndex = 2
        Me.gccTypeName.Width = 127
        '
        'TPCreateTrn
        '
        Me.TPCreateTrn.Controls.Add(Me.dtpLastValDate)
        Me.TPCreateTrn.Controls.Add(Me.lblLastValDate)
        Me.TPCreateTrn.Controls.Add(Me.btnSaveNew)
        Me.TPCreateTrn.Controls.Add(Me.dtpValDate)
        Me.TPCreateTrn.Controls.Add(Me.cmbuFundCode)
        Me.TPCreateTrn.Controls.Add(Me.lbluFundCode)
        Me.TPCreateTrn.Controls.Add(Me.lblValueDate)
        Me.TPCreateTrn.Name = "TPCreateTrn"
        Me.TPCreateTrn.Size = New System.Drawing.Size(729, 392)
        Me.TPCreateTrn.Text = "TPCreateTrn"
        '
        'dtpLastValDate
        '
        Me.dtpLastValDate.EditValue = Nothing
        Me.dtpLastValDate.Location = New System.Drawing.Point(122, 79)
        Me.dtpLastValDate.Name = "dtpLastValDate"
        Me.dtpLastValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLastValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLastValDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpLastValDate.TabIndex = 21
        '
        'lblLastValDate
        '
        Me.lblLastValDate.Location = New System.Drawing.Point(24, 82)
        Me.lblLastValDate.Name = "lblLastValDate"
        Me.lblLastValDate.Size = New System.Drawing.Size(67, 13)
        Me.lblLastValDate.TabIndex = 20
        Me.lblLastValDate.Text = "lblLastValDate"
        '
        'btnSaveNew
        '
        Me.btnSaveNew.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSaveNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveNew.Location = New System.Drawing.Point(189, 136)
        Me.btnSaveNew.Name = "btnSaveNew"
        Me.btnSaveNew.Size = New System.Drawing.Size(66, 65)
        ToolTipTitleItem9.Text = "Save"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Click here to save new changes"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.btnSaveNew.SuperTip = SuperToolTip9
        Me.btnSaveNew.TabIndex = 19
        Me.btnSaveNew.Text = "btnSaveNew"
        '
        'dtpValDate
        '
        Me.dtpValDate.EditValue = Nothing
        Me.dtpValDate.Location = New System.Drawing.Point(122, 49)
        Me.dtpValDate.Name = "dtpValDate"
        Me.dtpValDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValDate.Size = New System.Drawing.Size(133, 20)
        Me.dtpValDate.TabIndex = 18
        '
        'cmbuFundCode
        '
        Me.cmbuFundCode.Location = New System.Drawing.Point(122, 18)
        Me.cmbuFundCode.Name = "cmbuFundCode"
        Me.cmbuFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbuFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbuFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbuFundCode.Properties.DropDownRows = 8
        Me.cmbuFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbuFundCode.Properties.HotTrackItems = False
        Me.cmbuFundCode.Properties.NullText = ""
        Me.cmbuFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbuFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbuFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbuFundCode.Size = New System.Drawing.Size(133, 20)
        Me.cmbuFundCode.TabIndex = 16
        '
        'lbluFundCode
        '
        Me.lbluFundCode.Location = New System.Drawing.Point(24, 21)
        Me.lbluFundCode.Name = "lbluFundCode"
        Me.lbluFundCode.Size = New System.Drawing.Size(65, 13)
        Me.lbluFundCode.TabIndex = 17
        Me.lbluFundCode.Text = "lbluFundCode"
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(24, 52)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 15
        Me.lblValueDate.Text = "lblValueDate"
        '
        'FormACChangeValDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 420)
        Me.Controls.Add(Me.TCChangeValDate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormACChangeValDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormACChangeValDate"
        CType(Me.TCChangeValDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TCChangeValDate.ResumeLayout(False)
        Me.TPChangeDate.ResumeLayout(False)
        CType(Me.gcEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEdit.ResumeLayout(False)
        Me.gcEdit.PerformLayout()
        CType(Me.dtpNewValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNewValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcFilterInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcFilterInfo.ResumeLayout(False)
        Me.gcFilterInfo.PerformLayout()
        CType(Me.gcSelectBy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSelectBy.ResumeLayout(False)
        CType(Me.RGSelectBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelectBy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCurrValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCurrValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcACTrnNStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvACTrnNStrategy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TPCreateTrn.ResumeLayout(False)
        Me.TPCreateTrn.PerformLayout()
        CType(Me.dtpLastValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLastValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbuFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TCChangeValDate As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TPChangeDate As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TPCreateTrn As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gcEdit As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcFilterInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcSelectBy As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RGSelectBy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents cmbSelectBy As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtpCurrValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSelectBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcACTrnNStrategy As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvACTrnNStrategy As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccuFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCloseFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpNewValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNewValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccuFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPoolID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSaveNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbuFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lbluFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLastValDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblLastValDate As DevExpress.XtraEditors.LabelControl
End Class
