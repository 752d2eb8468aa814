<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCSpIndexIntRate
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCSpIndexIntRate))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpSPRate = New DevExpress.XtraEditors.GroupControl()
        Me.gcSPRate = New DevExpress.XtraGrid.GridControl()
        Me.gvSPRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccValueDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccBenchMark = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelInput = New DevExpress.XtraEditors.PanelControl()
        Me.txtRate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBenchmark = New FendarenControls.FendarenLookUpEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.RGMode = New DevExpress.XtraEditors.RadioGroup()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnGenUploadFile = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpSPRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSPRate.SuspendLayout()
        CType(Me.gcSPRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSPRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput.SuspendLayout()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBenchmark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RGMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSPRate
        '
        Me.grpSPRate.Controls.Add(Me.gcSPRate)
        Me.grpSPRate.Controls.Add(Me.PanelControl1)
        Me.grpSPRate.Controls.Add(Me.PanelControl2)
        Me.grpSPRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSPRate.Location = New System.Drawing.Point(0, 0)
        Me.grpSPRate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.grpSPRate.Name = "grpSPRate"
        Me.grpSPRate.Size = New System.Drawing.Size(1032, 615)
        Me.grpSPRate.TabIndex = 16
        Me.grpSPRate.Text = "Special Index Rate"
        '
        'gcSPRate
        '
        Me.gcSPRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcSPRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSPRate.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcSPRate.Location = New System.Drawing.Point(2, 264)
        Me.gcSPRate.MainView = Me.gvSPRate
        Me.gcSPRate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gcSPRate.Name = "gcSPRate"
        Me.gcSPRate.Size = New System.Drawing.Size(1028, 319)
        Me.gcSPRate.TabIndex = 0
        Me.gcSPRate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSPRate})
        '
        'gvSPRate
        '
        Me.gvSPRate.Appearance.OddRow.BackColor = System.Drawing.Color.Azure
        Me.gvSPRate.Appearance.OddRow.Options.UseBackColor = True
        Me.gvSPRate.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbDetails})
        Me.gvSPRate.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccValueDate, Me.gccBenchMark, Me.gccRate})
        Me.gvSPRate.DetailHeight = 431
        Me.gvSPRate.FixedLineWidth = 3
        Me.gvSPRate.GridControl = Me.gcSPRate
        Me.gvSPRate.LevelIndent = 0
        Me.gvSPRate.Name = "gvSPRate"
        Me.gvSPRate.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvSPRate.OptionsView.ColumnAutoWidth = False
        Me.gvSPRate.OptionsView.ShowGroupPanel = False
        Me.gvSPRate.PreviewIndent = 0
        '
        'gbDetails
        '
        Me.gbDetails.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.875!, System.Drawing.FontStyle.Bold)
        Me.gbDetails.AppearanceHeader.Options.UseFont = True
        Me.gbDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbDetails.Caption = "Details"
        Me.gbDetails.Columns.Add(Me.gccValueDate)
        Me.gbDetails.Columns.Add(Me.gccBenchMark)
        Me.gbDetails.Columns.Add(Me.gccRate)
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.VisibleIndex = 0
        Me.gbDetails.Width = 995
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "Value Date"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.MinWidth = 39
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.OptionsColumn.ReadOnly = True
        Me.gccValueDate.Visible = True
        Me.gccValueDate.Width = 316
        '
        'gccBenchMark
        '
        Me.gccBenchMark.Caption = "Benchmark"
        Me.gccBenchMark.FieldName = "qIndexBenchmark"
        Me.gccBenchMark.MinWidth = 22
        Me.gccBenchMark.Name = "gccBenchMark"
        Me.gccBenchMark.Visible = True
        Me.gccBenchMark.Width = 457
        '
        'gccRate
        '
        Me.gccRate.Caption = "Rate"
        Me.gccRate.FieldName = "Rate"
        Me.gccRate.MinWidth = 22
        Me.gccRate.Name = "gccRate"
        Me.gccRate.Visible = True
        Me.gccRate.Width = 222
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelInput)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.RGMode)
        Me.PanelControl1.Controls.Add(Me.Panel2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1028, 236)
        Me.PanelControl1.TabIndex = 14
        '
        'PanelInput
        '
        Me.PanelInput.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelInput.Appearance.Options.UseBackColor = True
        Me.PanelInput.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInput.Controls.Add(Me.txtRate)
        Me.PanelInput.Controls.Add(Me.LabelControl3)
        Me.PanelInput.Controls.Add(Me.LabelControl2)
        Me.PanelInput.Controls.Add(Me.dtpEndDate)
        Me.PanelInput.Controls.Add(Me.LabelControl4)
        Me.PanelInput.Controls.Add(Me.cmbBenchmark)
        Me.PanelInput.Controls.Add(Me.lblValueDate)
        Me.PanelInput.Controls.Add(Me.dtpStartDate)
        Me.PanelInput.Location = New System.Drawing.Point(32, 52)
        Me.PanelInput.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PanelInput.Name = "PanelInput"
        Me.PanelInput.Size = New System.Drawing.Size(277, 130)
        Me.PanelInput.TabIndex = 34
        '
        'txtRate
        '
        Me.txtRate.EditValue = "0"
        Me.txtRate.Location = New System.Drawing.Point(99, 98)
        Me.txtRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRate.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRate.Size = New System.Drawing.Size(175, 22)
        Me.txtRate.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.txtRate, ConditionValidationRule1)
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(11, 104)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl3.TabIndex = 43
        Me.LabelControl3.Text = "Rate"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(11, 37)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl2.TabIndex = 42
        Me.LabelControl2.Text = "End Date"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(99, 34)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(175, 22)
        Me.dtpEndDate.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(11, 71)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl4.TabIndex = 40
        Me.LabelControl4.Text = "Benchmark"
        '
        'cmbBenchmark
        '
        Me.cmbBenchmark.Location = New System.Drawing.Point(100, 68)
        Me.cmbBenchmark.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmbBenchmark.Name = "cmbBenchmark"
        Me.cmbBenchmark.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbBenchmark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbBenchmark.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBenchmark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBenchmark.Properties.DropDownRows = 8
        Me.cmbBenchmark.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBenchmark.Properties.HotTrackItems = False
        Me.cmbBenchmark.Properties.NullText = ""
        Me.cmbBenchmark.Properties.PopupWidth = 356
        Me.cmbBenchmark.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBenchmark.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBenchmark.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBenchmark.Size = New System.Drawing.Size(174, 22)
        ToolTipTitleItem15.Text = "Benchmark"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please Enter Benchmark"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.cmbBenchmark.SuperTip = SuperToolTip15
        Me.cmbBenchmark.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not blank"
        Me.DxValidationProvider1.SetValidationRule(Me.cmbBenchmark, ConditionValidationRule2)
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(11, 6)
        Me.lblValueDate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(58, 16)
        Me.lblValueDate.TabIndex = 32
        Me.lblValueDate.Text = "Start Date"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.EditValue = Nothing
        Me.dtpStartDate.Location = New System.Drawing.Point(100, 4)
        Me.dtpStartDate.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartDate.Size = New System.Drawing.Size(174, 22)
        Me.dtpStartDate.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(37, 26)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 16)
        Me.LabelControl1.TabIndex = 33
        Me.LabelControl1.Text = "Select Mode"
        '
        'RGMode
        '
        Me.RGMode.Location = New System.Drawing.Point(133, 18)
        Me.RGMode.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.RGMode.Name = "RGMode"
        Me.RGMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("I", "Input"), New DevExpress.XtraEditors.Controls.RadioGroupItem("E", "Enquiry")})
        Me.RGMode.Size = New System.Drawing.Size(176, 31)
        ToolTipTitleItem16.Text = "Mode"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Please Select Mode"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.RGMode.SuperTip = SuperToolTip16
        Me.RGMode.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnGenUploadFile)
        Me.Panel2.Controls.Add(Me.BtnNew)
        Me.Panel2.Controls.Add(Me.BtnAdd)
        Me.Panel2.Controls.Add(Me.BtnUpload)
        Me.Panel2.Controls.Add(Me.btnSearch)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(2, 190)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1024, 44)
        Me.Panel2.TabIndex = 30
        '
        'BtnGenUploadFile
        '
        Me.BtnGenUploadFile.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnGenUploadFile.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnGenUploadFile.Location = New System.Drawing.Point(298, 0)
        Me.BtnGenUploadFile.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnGenUploadFile.Name = "BtnGenUploadFile"
        Me.BtnGenUploadFile.Size = New System.Drawing.Size(121, 44)
        ToolTipTitleItem1.Text = "Upload"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to Upload Fund Price"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnGenUploadFile.SuperTip = SuperToolTip1
        Me.BtnGenUploadFile.TabIndex = 10
        Me.BtnGenUploadFile.Text = "Get Upload File"
        '
        'BtnNew
        '
        Me.BtnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNew.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.BtnNew.Location = New System.Drawing.Point(419, 0)
        Me.BtnNew.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(102, 44)
        ToolTipTitleItem2.Text = "Upload"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to Upload Fund Price"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BtnNew.SuperTip = SuperToolTip2
        Me.BtnNew.TabIndex = 9
        Me.BtnNew.Text = "New"
        '
        'BtnAdd
        '
        Me.BtnAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnAdd.ImageOptions.Image = My.Resources.Resources.Fendaren_Add
        Me.BtnAdd.Location = New System.Drawing.Point(521, 0)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(119, 44)
        ToolTipTitleItem3.Text = "Upload"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Click to Upload Fund Price"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BtnAdd.SuperTip = SuperToolTip3
        Me.BtnAdd.TabIndex = 8
        Me.BtnAdd.Text = "Add To Grid"
        '
        'BtnUpload
        '
        Me.BtnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpload.Location = New System.Drawing.Point(640, 0)
        Me.BtnUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(96, 44)
        ToolTipTitleItem4.Text = "Upload"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to Upload Fund Price"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BtnUpload.SuperTip = SuperToolTip4
        Me.BtnUpload.TabIndex = 7
        Me.BtnUpload.Text = "Upload"
        '
        'btnSearch
        '
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.ImageOptions.Image = CType(resources.GetObject("btnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(736, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 44)
        ToolTipTitleItem5.Text = "Search"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Click to Search Fund Price"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnSearch.SuperTip = SuperToolTip5
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(832, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 44)
        ToolTipTitleItem6.Text = "Save"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Click to Save Fund Price"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.btnSave.SuperTip = SuperToolTip6
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'btnExport
        '
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.Location = New System.Drawing.Point(928, 0)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(96, 44)
        ToolTipTitleItem7.Text = "Export to Excel"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to Export Data to Excel"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.btnExport.SuperTip = SuperToolTip7
        Me.btnExport.TabIndex = 6
        Me.btnExport.Text = "Export"
        '
        'PanelControl2
        '
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 583)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1028, 30)
        Me.PanelControl2.TabIndex = 17
        '
        'UCSpIndexIntRate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpSPRate)
        Me.Name = "UCSpIndexIntRate"
        Me.Size = New System.Drawing.Size(1032, 615)
        CType(Me.grpSPRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSPRate.ResumeLayout(False)
        CType(Me.gcSPRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSPRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput.ResumeLayout(False)
        Me.PanelInput.PerformLayout()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBenchmark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RGMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSPRate As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcSPRate As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSPRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelInput As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBenchmark As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccBenchMark As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RGMode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnGenUploadFile As DevExpress.XtraEditors.SimpleButton
End Class
