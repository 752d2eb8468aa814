<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAGCommChartSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGCommChartSdf))
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.grpComChartDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcCommChart = New DevExpress.XtraGrid.GridControl()
        Me.gvCommChart = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccAgentComCat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRank = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOvrRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOvrCalcBasis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpComChart = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CalcOvrRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbCalcBasis = New FendarenControls.FendarenLookUpEdit()
        Me.cmbRank = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEffectiveDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbAgentComCat = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCommAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.grpEntry = New DevExpress.XtraEditors.GroupControl()
        Me.lblCommAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.lblEffectiveDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgentComCat = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCalcBasis = New DevExpress.XtraEditors.LabelControl()
        Me.lblOvrRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblRank = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpComChartDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpComChartDetails.SuspendLayout()
        CType(Me.gcCommChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCommChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpComChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOvrRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCalcBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentComCat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEntry.SuspendLayout()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(517, 143)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 69)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "btnSave"
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.btnAdd.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdd.Location = New System.Drawing.Point(407, 143)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(104, 69)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "btnAdd"
        '
        'grpComChartDetails
        '
        Me.grpComChartDetails.Controls.Add(Me.gcCommChart)
        Me.grpComChartDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpComChartDetails.Location = New System.Drawing.Point(0, 306)
        Me.grpComChartDetails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpComChartDetails.Name = "grpComChartDetails"
        Me.grpComChartDetails.Size = New System.Drawing.Size(653, 406)
        Me.grpComChartDetails.TabIndex = 11
        Me.grpComChartDetails.Text = "grpComChartDetails"
        '
        'gcCommChart
        '
        Me.gcCommChart.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.gcCommChart.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCommChart.Location = New System.Drawing.Point(2, 28)
        Me.gcCommChart.MainView = Me.gvCommChart
        Me.gcCommChart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcCommChart.Name = "gcCommChart"
        Me.gcCommChart.Size = New System.Drawing.Size(649, 376)
        Me.gcCommChart.TabIndex = 14
        Me.gcCommChart.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCommChart})
        '
        'gvCommChart
        '
        Me.gvCommChart.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccAgentComCat, Me.gccRank, Me.gccProductType, Me.gccOvrRate, Me.gccOvrCalcBasis})
        Me.gvCommChart.DetailHeight = 431
        Me.gvCommChart.FixedLineWidth = 3
        Me.gvCommChart.GridControl = Me.gcCommChart
        Me.gvCommChart.Name = "gvCommChart"
        Me.gvCommChart.OptionsBehavior.Editable = False
        Me.gvCommChart.OptionsBehavior.ReadOnly = True
        Me.gvCommChart.OptionsView.ColumnAutoWidth = False
        Me.gvCommChart.OptionsView.ShowGroupPanel = False
        '
        'gccAgentComCat
        '
        Me.gccAgentComCat.Caption = "gccAgentComCat"
        Me.gccAgentComCat.FieldName = "qAgentComCategory"
        Me.gccAgentComCat.MinWidth = 25
        Me.gccAgentComCat.Name = "gccAgentComCat"
        Me.gccAgentComCat.Width = 94
        '
        'gccRank
        '
        Me.gccRank.Caption = "gccRank"
        Me.gccRank.FieldName = "Rank"
        Me.gccRank.MinWidth = 25
        Me.gccRank.Name = "gccRank"
        Me.gccRank.Visible = True
        Me.gccRank.VisibleIndex = 0
        Me.gccRank.Width = 94
        '
        'gccProductType
        '
        Me.gccProductType.Caption = "gccProductType"
        Me.gccProductType.FieldName = "qCommAssetClass"
        Me.gccProductType.MinWidth = 23
        Me.gccProductType.Name = "gccProductType"
        Me.gccProductType.Visible = True
        Me.gccProductType.VisibleIndex = 1
        Me.gccProductType.Width = 87
        '
        'gccOvrRate
        '
        Me.gccOvrRate.Caption = "gccOvrRate"
        Me.gccOvrRate.FieldName = "OvrRate"
        Me.gccOvrRate.MinWidth = 25
        Me.gccOvrRate.Name = "gccOvrRate"
        Me.gccOvrRate.Visible = True
        Me.gccOvrRate.VisibleIndex = 2
        Me.gccOvrRate.Width = 94
        '
        'gccOvrCalcBasis
        '
        Me.gccOvrCalcBasis.Caption = "gccOvrCalcBasis"
        Me.gccOvrCalcBasis.FieldName = "CalcBasis"
        Me.gccOvrCalcBasis.MinWidth = 25
        Me.gccOvrCalcBasis.Name = "gccOvrCalcBasis"
        Me.gccOvrCalcBasis.Visible = True
        Me.gccOvrCalcBasis.VisibleIndex = 3
        Me.gccOvrCalcBasis.Width = 94
        '
        'dvpComChart
        '
        '
        'CalcOvrRate
        '
        Me.CalcOvrRate.Location = New System.Drawing.Point(212, 160)
        Me.CalcOvrRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcOvrRate.Name = "CalcOvrRate"
        Me.CalcOvrRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcOvrRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcOvrRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CalcOvrRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcOvrRate.Properties.MaskSettings.Set("mask", "p4")
        Me.CalcOvrRate.Size = New System.Drawing.Size(152, 22)
        Me.CalcOvrRate.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpComChart.SetValidationRule(Me.CalcOvrRate, ConditionValidationRule1)
        '
        'cmbCalcBasis
        '
        Me.cmbCalcBasis.Location = New System.Drawing.Point(212, 188)
        Me.cmbCalcBasis.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCalcBasis.Name = "cmbCalcBasis"
        Me.cmbCalcBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCalcBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCalcBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCalcBasis.Properties.DropDownRows = 8
        Me.cmbCalcBasis.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCalcBasis.Properties.HotTrackItems = False
        Me.cmbCalcBasis.Properties.NullText = ""
        Me.cmbCalcBasis.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCalcBasis.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCalcBasis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCalcBasis.Size = New System.Drawing.Size(152, 22)
        Me.cmbCalcBasis.TabIndex = 7
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpComChart.SetValidationRule(Me.cmbCalcBasis, ConditionValidationRule2)
        '
        'cmbRank
        '
        Me.cmbRank.Location = New System.Drawing.Point(212, 133)
        Me.cmbRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbRank.Name = "cmbRank"
        Me.cmbRank.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRank.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRank.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbRank.Properties.DropDownRows = 8
        Me.cmbRank.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbRank.Properties.HotTrackItems = False
        Me.cmbRank.Properties.NullText = ""
        Me.cmbRank.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbRank.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbRank.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbRank.Size = New System.Drawing.Size(152, 22)
        Me.cmbRank.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpComChart.SetValidationRule(Me.cmbRank, ConditionValidationRule3)
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.EditValue = Nothing
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(212, 50)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEffectiveDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEffectiveDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpEffectiveDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(152, 22)
        Me.dtpEffectiveDate.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpComChart.SetValidationRule(Me.dtpEffectiveDate, ConditionValidationRule4)
        '
        'cmbAgentComCat
        '
        Me.cmbAgentComCat.Location = New System.Drawing.Point(212, 77)
        Me.cmbAgentComCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAgentComCat.Name = "cmbAgentComCat"
        Me.cmbAgentComCat.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentComCat.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentComCat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbAgentComCat.Properties.DropDownRows = 8
        Me.cmbAgentComCat.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentComCat.Properties.HotTrackItems = False
        Me.cmbAgentComCat.Properties.NullText = ""
        Me.cmbAgentComCat.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentComCat.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentComCat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentComCat.Size = New System.Drawing.Size(152, 22)
        Me.cmbAgentComCat.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpComChart.SetValidationRule(Me.cmbAgentComCat, ConditionValidationRule5)
        '
        'cmbCommAssetClass
        '
        Me.cmbCommAssetClass.Location = New System.Drawing.Point(212, 104)
        Me.cmbCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCommAssetClass.Name = "cmbCommAssetClass"
        Me.cmbCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.cmbCommAssetClass.Properties.DropDownRows = 8
        Me.cmbCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCommAssetClass.Properties.HotTrackItems = False
        Me.cmbCommAssetClass.Properties.NullText = ""
        Me.cmbCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCommAssetClass.Size = New System.Drawing.Size(152, 22)
        Me.cmbCommAssetClass.TabIndex = 2
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpComChart.SetValidationRule(Me.cmbCommAssetClass, ConditionValidationRule6)
        '
        'grpEntry
        '
        Me.grpEntry.Controls.Add(Me.cmbCommAssetClass)
        Me.grpEntry.Controls.Add(Me.lblCommAssetClass)
        Me.grpEntry.Controls.Add(Me.dtpEffectiveDate)
        Me.grpEntry.Controls.Add(Me.lblEffectiveDate)
        Me.grpEntry.Controls.Add(Me.lblAgentComCat)
        Me.grpEntry.Controls.Add(Me.cmbAgentComCat)
        Me.grpEntry.Controls.Add(Me.btnClear)
        Me.grpEntry.Controls.Add(Me.CalcOvrRate)
        Me.grpEntry.Controls.Add(Me.lblCalcBasis)
        Me.grpEntry.Controls.Add(Me.lblOvrRate)
        Me.grpEntry.Controls.Add(Me.cmbCalcBasis)
        Me.grpEntry.Controls.Add(Me.btnSave)
        Me.grpEntry.Controls.Add(Me.btnAdd)
        Me.grpEntry.Controls.Add(Me.cmbRank)
        Me.grpEntry.Controls.Add(Me.lblRank)
        Me.grpEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpEntry.Location = New System.Drawing.Point(0, 73)
        Me.grpEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpEntry.Name = "grpEntry"
        Me.grpEntry.Size = New System.Drawing.Size(653, 233)
        Me.grpEntry.TabIndex = 114
        Me.grpEntry.Text = "grpEntry"
        '
        'lblCommAssetClass
        '
        Me.lblCommAssetClass.Location = New System.Drawing.Point(52, 109)
        Me.lblCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCommAssetClass.Name = "lblCommAssetClass"
        Me.lblCommAssetClass.Size = New System.Drawing.Size(111, 16)
        Me.lblCommAssetClass.TabIndex = 35
        Me.lblCommAssetClass.Text = "lblCommAssetClass"
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.Location = New System.Drawing.Point(52, 53)
        Me.lblEffectiveDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(87, 16)
        Me.lblEffectiveDate.TabIndex = 33
        Me.lblEffectiveDate.Text = "lblEffectiveDate"
        '
        'lblAgentComCat
        '
        Me.lblAgentComCat.Location = New System.Drawing.Point(52, 82)
        Me.lblAgentComCat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAgentComCat.Name = "lblAgentComCat"
        Me.lblAgentComCat.Size = New System.Drawing.Size(91, 16)
        Me.lblAgentComCat.TabIndex = 31
        Me.lblAgentComCat.Text = "lblAgentComCat"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(407, 65)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 69)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "btnClear"
        '
        'lblCalcBasis
        '
        Me.lblCalcBasis.Location = New System.Drawing.Point(52, 191)
        Me.lblCalcBasis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCalcBasis.Name = "lblCalcBasis"
        Me.lblCalcBasis.Size = New System.Drawing.Size(66, 16)
        Me.lblCalcBasis.TabIndex = 28
        Me.lblCalcBasis.Text = "lblCalcBasis"
        '
        'lblOvrRate
        '
        Me.lblOvrRate.Location = New System.Drawing.Point(52, 163)
        Me.lblOvrRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblOvrRate.Name = "lblOvrRate"
        Me.lblOvrRate.Size = New System.Drawing.Size(59, 16)
        Me.lblOvrRate.TabIndex = 26
        Me.lblOvrRate.Text = "lblOvrRate"
        '
        'lblRank
        '
        Me.lblRank.Location = New System.Drawing.Point(52, 136)
        Me.lblRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRank.Name = "lblRank"
        Me.lblRank.Size = New System.Drawing.Size(42, 16)
        Me.lblRank.TabIndex = 5
        Me.lblRank.Text = "lblRank"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(653, 73)
        Me.PcHeader.TabIndex = 115
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(32, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(194, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Commission Chart SDF"
        '
        'FormRAGCommChartSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 712)
        Me.Controls.Add(Me.grpComChartDetails)
        Me.Controls.Add(Me.grpEntry)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGCommChartSdf"
        Me.Text = "FormAgentCommChartSdf"
        CType(Me.grpComChartDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpComChartDetails.ResumeLayout(False)
        CType(Me.gcCommChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCommChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpComChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcOvrRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCalcBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEffectiveDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentComCat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEntry.ResumeLayout(False)
        Me.grpEntry.PerformLayout()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpComChartDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcCommChart As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCommChart As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dvpComChart As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents grpEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbRank As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblRank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCalcBasis As FendarenControls.FendarenLookUpEdit
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCalcBasis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOvrRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccAgentComCat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRank As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOvrRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOvrCalcBasis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CalcOvrRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents dtpEffectiveDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEffectiveDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgentComCat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAgentComCat As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCommAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCommAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccProductType As DevExpress.XtraGrid.Columns.GridColumn
End Class
