Partial Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPEnquiry))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim SideBySideStackedBarSeriesView1 As DevExpress.XtraCharts.SideBySideStackedBarSeriesView = New DevExpress.XtraCharts.SideBySideStackedBarSeriesView()
        Me.grpQueryText = New DevExpress.XtraEditors.GroupControl()
        Me.MmeQuery = New DevExpress.XtraEditors.MemoEdit()
        Me.pFitler = New DevExpress.XtraEditors.PanelControl()
        Me.chkRawData = New System.Windows.Forms.CheckBox()
        Me.rbPivot = New System.Windows.Forms.RadioButton()
        Me.rbGrid = New System.Windows.Forms.RadioButton()
        Me.picEditFilterOK = New DevExpress.XtraEditors.PictureEdit()
        Me.picEditFilter = New DevExpress.XtraEditors.PictureEdit()
        Me.grpPrint = New DevExpress.XtraEditors.GroupControl()
        Me.panelPrint = New System.Windows.Forms.Panel()
        Me.cmbLayout = New System.Windows.Forms.ComboBox()
        Me.cmbSize = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.chkChart = New System.Windows.Forms.CheckBox()
        Me.chkLogo = New System.Windows.Forms.CheckBox()
        Me.txtMessage = New DevExpress.XtraEditors.TextEdit()
        Me.lblLayout = New DevExpress.XtraEditors.LabelControl()
        Me.lblChart = New DevExpress.XtraEditors.LabelControl()
        Me.lblSize = New DevExpress.XtraEditors.LabelControl()
        Me.lblLogo = New DevExpress.XtraEditors.LabelControl()
        Me.lblMessage = New DevExpress.XtraEditors.LabelControl()
        Me.grpTemplate = New DevExpress.XtraEditors.GroupControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.CmbTemplate = New FendarenControls.FendarenLookUpEdit()
        Me.LblTempID = New DevExpress.XtraEditors.LabelControl()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtTemplateID = New DevExpress.XtraEditors.TextEdit()
        Me.grpTable = New DevExpress.XtraEditors.GroupControl()
        Me.CmbItem = New FendarenControls.FendarenLookUpEdit()
        Me.btnPrintMain = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.LblMode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSelectType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnEnquiry = New DevExpress.XtraEditors.SimpleButton()
        Me.btnChart = New DevExpress.XtraEditors.SimpleButton()
        Me.lblItem = New DevExpress.XtraEditors.LabelControl()
        Me.pBody = New DevExpress.XtraEditors.PanelControl()
        Me.grpField = New DevExpress.XtraEditors.GroupControl()
        Me.chkBoxSelectAll = New System.Windows.Forms.CheckBox()
        Me.gcField = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColShow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColFieldName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpChart = New DevExpress.XtraEditors.GroupControl()
        Me.chartEnquiry = New DevExpress.XtraCharts.ChartControl()
        Me.PivotGCResult = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.pChartOption = New DevExpress.XtraEditors.PanelControl()
        Me.btnDetach = New DevExpress.XtraEditors.SimpleButton()
        Me.btnChartType = New DevExpress.XtraEditors.SimpleButton()
        Me.tempGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PrintingSystemTray = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink2 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.BackgroundWorkerData = New System.ComponentModel.BackgroundWorker()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpData = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.gridResult = New DevExpress.XtraGrid.GridControl()
        Me.GCGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pDataInfo = New DevExpress.XtraEditors.PanelControl()
        Me.MemoEditTemp = New DevExpress.XtraEditors.MemoEdit()
        Me.chkPaging = New DevExpress.XtraEditors.CheckEdit()
        Me.lblPagingDisplay = New System.Windows.Forms.Label()
        Me.SpinEditPage = New DevExpress.XtraEditors.SpinEdit()
        Me.lblPagingPage = New System.Windows.Forms.Label()
        Me.grpParameter = New DevExpress.XtraEditors.GroupControl()
        Me.grdParam = New DevExpress.XtraGrid.GridControl()
        Me.grdParamView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clmnParameter = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DataType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.clmnValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picOkParameterBtn = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.grpQueryText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpQueryText.SuspendLayout()
        CType(Me.MmeQuery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFitler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFitler.SuspendLayout()
        CType(Me.picEditFilterOK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEditFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPrint.SuspendLayout()
        Me.panelPrint.SuspendLayout()
        CType(Me.txtMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTemplateID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTable.SuspendLayout()
        CType(Me.CmbItem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSelectType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBody.SuspendLayout()
        CType(Me.grpField, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpField.SuspendLayout()
        CType(Me.gcField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpChart.SuspendLayout()
        CType(Me.chartEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideStackedBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGCResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pChartOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pChartOption.SuspendLayout()
        CType(Me.tempGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystemTray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpData.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDataInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDataInfo.SuspendLayout()
        CType(Me.MemoEditTemp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPaging.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpParameter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpParameter.SuspendLayout()
        CType(Me.grdParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdParamView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picOkParameterBtn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpQueryText
        '
        Me.grpQueryText.Controls.Add(Me.MmeQuery)
        Me.grpQueryText.Controls.Add(Me.pFitler)
        Me.grpQueryText.Enabled = False
        Me.grpQueryText.Location = New System.Drawing.Point(71, 145)
        Me.grpQueryText.Name = "grpQueryText"
        Me.grpQueryText.Size = New System.Drawing.Size(383, 168)
        Me.grpQueryText.TabIndex = 99
        Me.grpQueryText.Text = "grpQueryText"
        Me.grpQueryText.Visible = False
        '
        'MmeQuery
        '
        Me.MmeQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MmeQuery.Location = New System.Drawing.Point(2, 68)
        Me.MmeQuery.Name = "MmeQuery"
        Me.MmeQuery.Properties.ReadOnly = True
        Me.MmeQuery.Size = New System.Drawing.Size(379, 98)
        Me.MmeQuery.TabIndex = 20
        '
        'pFitler
        '
        Me.pFitler.Controls.Add(Me.chkRawData)
        Me.pFitler.Controls.Add(Me.rbPivot)
        Me.pFitler.Controls.Add(Me.rbGrid)
        Me.pFitler.Controls.Add(Me.picEditFilterOK)
        Me.pFitler.Controls.Add(Me.picEditFilter)
        Me.pFitler.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFitler.Location = New System.Drawing.Point(2, 23)
        Me.pFitler.Name = "pFitler"
        Me.pFitler.Size = New System.Drawing.Size(379, 45)
        Me.pFitler.TabIndex = 5
        '
        'chkRawData
        '
        Me.chkRawData.AutoSize = True
        Me.chkRawData.Checked = True
        Me.chkRawData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRawData.Location = New System.Drawing.Point(116, 13)
        Me.chkRawData.Name = "chkRawData"
        Me.chkRawData.Size = New System.Drawing.Size(73, 17)
        Me.chkRawData.TabIndex = 13
        Me.chkRawData.Text = "Raw Data"
        Me.chkRawData.UseVisualStyleBackColor = True
        '
        'rbPivot
        '
        Me.rbPivot.AutoSize = True
        Me.rbPivot.Checked = True
        Me.rbPivot.Location = New System.Drawing.Point(293, 13)
        Me.rbPivot.Name = "rbPivot"
        Me.rbPivot.Size = New System.Drawing.Size(71, 17)
        Me.rbPivot.TabIndex = 12
        Me.rbPivot.TabStop = True
        Me.rbPivot.Text = "Pivot Grid"
        Me.rbPivot.UseVisualStyleBackColor = True
        '
        'rbGrid
        '
        Me.rbGrid.AutoSize = True
        Me.rbGrid.Location = New System.Drawing.Point(212, 13)
        Me.rbGrid.Name = "rbGrid"
        Me.rbGrid.Size = New System.Drawing.Size(69, 17)
        Me.rbGrid.TabIndex = 12
        Me.rbGrid.Text = "Grid View"
        Me.rbGrid.UseVisualStyleBackColor = True
        '
        'picEditFilterOK
        '
        Me.picEditFilterOK.Dock = System.Windows.Forms.DockStyle.Left
        Me.picEditFilterOK.EditValue = My.Resources.Resources.Fendaren_Approve
        Me.picEditFilterOK.Location = New System.Drawing.Point(41, 2)
        Me.picEditFilterOK.Name = "picEditFilterOK"
        Me.picEditFilterOK.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picEditFilterOK.Properties.Appearance.Options.UseBackColor = True
        Me.picEditFilterOK.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picEditFilterOK.Size = New System.Drawing.Size(39, 41)
        Me.picEditFilterOK.TabIndex = 11
        '
        'picEditFilter
        '
        Me.picEditFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.picEditFilter.EditValue = My.Resources.Resources.Fendaren_Add
        Me.picEditFilter.Location = New System.Drawing.Point(2, 2)
        Me.picEditFilter.Name = "picEditFilter"
        Me.picEditFilter.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picEditFilter.Properties.Appearance.Options.UseBackColor = True
        Me.picEditFilter.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picEditFilter.Size = New System.Drawing.Size(39, 41)
        Me.picEditFilter.TabIndex = 10
        '
        'grpPrint
        '
        Me.grpPrint.Controls.Add(Me.panelPrint)
        Me.grpPrint.Enabled = False
        Me.grpPrint.Location = New System.Drawing.Point(293, 142)
        Me.grpPrint.Name = "grpPrint"
        Me.grpPrint.Size = New System.Drawing.Size(224, 233)
        Me.grpPrint.TabIndex = 102
        Me.grpPrint.Text = "grpPrint"
        '
        'panelPrint
        '
        Me.panelPrint.AutoScroll = True
        Me.panelPrint.Controls.Add(Me.cmbLayout)
        Me.panelPrint.Controls.Add(Me.cmbSize)
        Me.panelPrint.Controls.Add(Me.btnPrint)
        Me.panelPrint.Controls.Add(Me.chkChart)
        Me.panelPrint.Controls.Add(Me.chkLogo)
        Me.panelPrint.Controls.Add(Me.txtMessage)
        Me.panelPrint.Controls.Add(Me.lblLayout)
        Me.panelPrint.Controls.Add(Me.lblChart)
        Me.panelPrint.Controls.Add(Me.lblSize)
        Me.panelPrint.Controls.Add(Me.lblLogo)
        Me.panelPrint.Controls.Add(Me.lblMessage)
        Me.panelPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelPrint.Location = New System.Drawing.Point(2, 23)
        Me.panelPrint.Name = "panelPrint"
        Me.panelPrint.Size = New System.Drawing.Size(220, 208)
        Me.panelPrint.TabIndex = 102
        '
        'cmbLayout
        '
        Me.cmbLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLayout.FormattingEnabled = True
        Me.cmbLayout.Items.AddRange(New Object() {"Landscape", "Portrait"})
        Me.cmbLayout.Location = New System.Drawing.Point(77, 114)
        Me.cmbLayout.Name = "cmbLayout"
        Me.cmbLayout.Size = New System.Drawing.Size(134, 21)
        Me.cmbLayout.TabIndex = 17
        '
        'cmbSize
        '
        Me.cmbSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize.FormattingEnabled = True
        Me.cmbSize.Items.AddRange(New Object() {"A3", "A4", "A5"})
        Me.cmbSize.Location = New System.Drawing.Point(77, 87)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(134, 21)
        Me.cmbSize.TabIndex = 16
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.Fendaren_Print
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(7, 148)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(204, 51)
        Me.btnPrint.TabIndex = 18
        Me.btnPrint.Text = "btnPrint"
        '
        'chkChart
        '
        Me.chkChart.AutoSize = True
        Me.chkChart.Location = New System.Drawing.Point(163, 61)
        Me.chkChart.Name = "chkChart"
        Me.chkChart.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkChart.Size = New System.Drawing.Size(50, 17)
        Me.chkChart.TabIndex = 15
        Me.chkChart.Text = "        "
        Me.chkChart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkChart.UseVisualStyleBackColor = True
        '
        'chkLogo
        '
        Me.chkLogo.AutoSize = True
        Me.chkLogo.Location = New System.Drawing.Point(163, 38)
        Me.chkLogo.Name = "chkLogo"
        Me.chkLogo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkLogo.Size = New System.Drawing.Size(50, 17)
        Me.chkLogo.TabIndex = 14
        Me.chkLogo.Text = "        "
        Me.chkLogo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkLogo.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(79, 8)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(134, 20)
        Me.txtMessage.TabIndex = 13
        '
        'lblLayout
        '
        Me.lblLayout.Location = New System.Drawing.Point(7, 117)
        Me.lblLayout.Name = "lblLayout"
        Me.lblLayout.Size = New System.Drawing.Size(43, 13)
        Me.lblLayout.TabIndex = 27
        Me.lblLayout.Text = "lblLayout"
        '
        'lblChart
        '
        Me.lblChart.Location = New System.Drawing.Point(7, 61)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(37, 13)
        Me.lblChart.TabIndex = 27
        Me.lblChart.Text = "lblChart"
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(7, 90)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(29, 13)
        Me.lblSize.TabIndex = 27
        Me.lblSize.Text = "lblSize"
        '
        'lblLogo
        '
        Me.lblLogo.Location = New System.Drawing.Point(7, 38)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(33, 13)
        Me.lblLogo.TabIndex = 27
        Me.lblLogo.Text = "lblLogo"
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(7, 11)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(52, 13)
        Me.lblMessage.TabIndex = 27
        Me.lblMessage.Text = "lblMessage"
        '
        'grpTemplate
        '
        Me.grpTemplate.Location = New System.Drawing.Point(666, 26)
        Me.grpTemplate.Name = "grpTemplate"
        Me.grpTemplate.Size = New System.Drawing.Size(250, 145)
        Me.grpTemplate.TabIndex = 100
        Me.grpTemplate.Text = "grpTemplate"
        '
        'btnDelete
        '
        Me.btnDelete.ImageOptions.Image = CType(resources.GetObject("btnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(170, 139)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 56)
        Me.btnDelete.TabIndex = 9
        Me.btnDelete.Text = "btnDelete"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(89, 139)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 56)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Click to Save Current Template."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&Save"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(85, 110)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(150, 20)
        Me.txtDescription.TabIndex = 7
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtDescription, ConditionValidationRule1)
        '
        'CmbTemplate
        '
        Me.CmbTemplate.Location = New System.Drawing.Point(85, 82)
        Me.CmbTemplate.Name = "CmbTemplate"
        Me.CmbTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTemplate.Properties.DropDownRows = 8
        Me.CmbTemplate.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTemplate.Properties.HotTrackItems = False
        Me.CmbTemplate.Properties.NullText = ""
        Me.CmbTemplate.Properties.PopupWidth = 350
        Me.CmbTemplate.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbTemplate.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTemplate.Size = New System.Drawing.Size(150, 20)
        Me.CmbTemplate.TabIndex = 5
        '
        'LblTempID
        '
        Me.LblTempID.Location = New System.Drawing.Point(16, 87)
        Me.LblTempID.Name = "LblTempID"
        Me.LblTempID.Size = New System.Drawing.Size(50, 13)
        Me.LblTempID.TabIndex = 11
        Me.LblTempID.Text = "LblTempID"
        '
        'LblDescription
        '
        Me.LblDescription.Location = New System.Drawing.Point(16, 113)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(66, 13)
        Me.LblDescription.TabIndex = 8
        Me.LblDescription.Text = "LblDescription"
        '
        'txtTemplateID
        '
        Me.txtTemplateID.Location = New System.Drawing.Point(85, 82)
        Me.txtTemplateID.Name = "txtTemplateID"
        Me.txtTemplateID.Properties.MaxLength = 25
        Me.txtTemplateID.Size = New System.Drawing.Size(150, 20)
        Me.txtTemplateID.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.txtTemplateID, ConditionValidationRule2)
        '
        'grpTable
        '
        Me.grpTable.Controls.Add(Me.CmbItem)
        Me.grpTable.Controls.Add(Me.LblTempID)
        Me.grpTable.Controls.Add(Me.CmbTemplate)
        Me.grpTable.Controls.Add(Me.txtTemplateID)
        Me.grpTable.Controls.Add(Me.txtDescription)
        Me.grpTable.Controls.Add(Me.btnDelete)
        Me.grpTable.Controls.Add(Me.btnPrintMain)
        Me.grpTable.Controls.Add(Me.BtnExcel)
        Me.grpTable.Controls.Add(Me.LblDescription)
        Me.grpTable.Controls.Add(Me.btnSave)
        Me.grpTable.Controls.Add(Me.LblMode)
        Me.grpTable.Controls.Add(Me.CmbSelectType)
        Me.grpTable.Controls.Add(Me.btnEnquiry)
        Me.grpTable.Controls.Add(Me.btnChart)
        Me.grpTable.Controls.Add(Me.lblItem)
        Me.grpTable.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpTable.Location = New System.Drawing.Point(2, 2)
        Me.grpTable.Name = "grpTable"
        Me.grpTable.Size = New System.Drawing.Size(252, 266)
        Me.grpTable.TabIndex = 0
        Me.grpTable.Text = "grpTable"
        '
        'CmbItem
        '
        Me.CmbItem.Location = New System.Drawing.Point(85, 56)
        Me.CmbItem.Name = "CmbItem"
        EditorButtonImageOptions3.EnableTransparency = False
        Me.CmbItem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CmbItem.Properties.DropDownRows = 8
        Me.CmbItem.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbItem.Properties.HotTrackItems = False
        Me.CmbItem.Properties.NullText = ""
        Me.CmbItem.Properties.PopupWidth = 350
        Me.CmbItem.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbItem.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbItem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbItem.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem3.Text = "Enquiry Item"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please select an item to run enquiry"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CmbItem.SuperTip = SuperToolTip3
        Me.CmbItem.TabIndex = 20
        '
        'btnPrintMain
        '
        Me.btnPrintMain.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnPrintMain.ImageOptions.Image = CType(resources.GetObject("btnPrintMain.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrintMain.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrintMain.Location = New System.Drawing.Point(8, 201)
        Me.btnPrintMain.Name = "btnPrintMain"
        Me.btnPrintMain.Size = New System.Drawing.Size(75, 56)
        ToolTipTitleItem4.Text = "Print"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to show print dialogue"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnPrintMain.SuperTip = SuperToolTip4
        Me.btnPrintMain.TabIndex = 19
        Me.btnPrintMain.Text = "btnPrint"
        '
        'BtnExcel
        '
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnExcel.Location = New System.Drawing.Point(170, 201)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(75, 56)
        Me.BtnExcel.TabIndex = 3
        Me.BtnExcel.Text = "BtnExcel"
        '
        'LblMode
        '
        Me.LblMode.Location = New System.Drawing.Point(16, 32)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(39, 13)
        Me.LblMode.TabIndex = 7
        Me.LblMode.Text = "LblMode"
        '
        'CmbSelectType
        '
        Me.CmbSelectType.Location = New System.Drawing.Point(85, 30)
        Me.CmbSelectType.Name = "CmbSelectType"
        Me.CmbSelectType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbSelectType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSelectType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSelectType.Properties.Items.AddRange(New Object() {"By Template", "New Enquiry"})
        Me.CmbSelectType.Size = New System.Drawing.Size(150, 20)
        Me.CmbSelectType.TabIndex = 0
        '
        'btnEnquiry
        '
        Me.btnEnquiry.ImageOptions.Image = CType(resources.GetObject("btnEnquiry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnquiry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEnquiry.Location = New System.Drawing.Point(9, 139)
        Me.btnEnquiry.Name = "btnEnquiry"
        Me.btnEnquiry.Size = New System.Drawing.Size(75, 56)
        Me.btnEnquiry.TabIndex = 2
        Me.btnEnquiry.Text = "btnEnquiry"
        '
        'btnChart
        '
        Me.btnChart.ImageOptions.Image = CType(resources.GetObject("btnChart.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChart.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnChart.Location = New System.Drawing.Point(89, 201)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(75, 56)
        ToolTipTitleItem1.Text = "Chart"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to show chart tool"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnChart.SuperTip = SuperToolTip1
        Me.btnChart.TabIndex = 4
        Me.btnChart.Text = "btnChart"
        '
        'lblItem
        '
        Me.lblItem.Location = New System.Drawing.Point(16, 60)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Size = New System.Drawing.Size(32, 13)
        Me.lblItem.TabIndex = 0
        Me.lblItem.Text = "lblItem"
        '
        'pBody
        '
        Me.pBody.Controls.Add(Me.grpField)
        Me.pBody.Controls.Add(Me.grpTable)
        Me.pBody.Dock = System.Windows.Forms.DockStyle.Left
        Me.pBody.Location = New System.Drawing.Point(0, 0)
        Me.pBody.Name = "pBody"
        Me.pBody.Size = New System.Drawing.Size(256, 550)
        Me.pBody.TabIndex = 1
        '
        'grpField
        '
        Me.grpField.Controls.Add(Me.chkBoxSelectAll)
        Me.grpField.Controls.Add(Me.gcField)
        Me.grpField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpField.Location = New System.Drawing.Point(2, 268)
        Me.grpField.Name = "grpField"
        Me.grpField.Size = New System.Drawing.Size(252, 280)
        Me.grpField.TabIndex = 99
        Me.grpField.Text = "grpField"
        '
        'chkBoxSelectAll
        '
        Me.chkBoxSelectAll.AutoSize = True
        Me.chkBoxSelectAll.Checked = True
        Me.chkBoxSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBoxSelectAll.Location = New System.Drawing.Point(6, 3)
        Me.chkBoxSelectAll.Name = "chkBoxSelectAll"
        Me.chkBoxSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkBoxSelectAll.TabIndex = 11
        Me.chkBoxSelectAll.UseVisualStyleBackColor = True
        '
        'gcField
        '
        Me.gcField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcField.Location = New System.Drawing.Point(2, 23)
        Me.gcField.MainView = Me.GridView2
        Me.gcField.Name = "gcField"
        Me.gcField.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcField.Size = New System.Drawing.Size(248, 255)
        Me.gcField.TabIndex = 12
        Me.gcField.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColShow, Me.gvColFieldName})
        Me.GridView2.GridControl = Me.gcField
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'gvColShow
        '
        Me.gvColShow.Caption = " "
        Me.gvColShow.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gvColShow.FieldName = "Show"
        Me.gvColShow.Name = "gvColShow"
        Me.gvColShow.Visible = True
        Me.gvColShow.VisibleIndex = 0
        Me.gvColShow.Width = 24
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gvColFieldName
        '
        Me.gvColFieldName.Caption = "gvColFieldName"
        Me.gvColFieldName.FieldName = "COLUMN_NAME"
        Me.gvColFieldName.Name = "gvColFieldName"
        Me.gvColFieldName.OptionsColumn.AllowEdit = False
        Me.gvColFieldName.Visible = True
        Me.gvColFieldName.VisibleIndex = 1
        Me.gvColFieldName.Width = 126
        '
        'grpChart
        '
        Me.grpChart.Controls.Add(Me.chartEnquiry)
        Me.grpChart.Controls.Add(Me.pChartOption)
        Me.grpChart.Controls.Add(Me.grpQueryText)
        Me.grpChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpChart.Location = New System.Drawing.Point(455, 2)
        Me.grpChart.Name = "grpChart"
        Me.grpChart.Size = New System.Drawing.Size(559, 493)
        Me.grpChart.TabIndex = 104
        Me.grpChart.Text = "grpChart"
        '
        'chartEnquiry
        '
        Me.chartEnquiry.DataSource = Me.PivotGCResult
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.chartEnquiry.Diagram = XyDiagram1
        Me.chartEnquiry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chartEnquiry.Legend.MaxHorizontalPercentage = 30.0R
        Me.chartEnquiry.Legend.Name = "Default Legend"
        Me.chartEnquiry.Location = New System.Drawing.Point(2, 67)
        Me.chartEnquiry.Name = "chartEnquiry"
        Me.chartEnquiry.SeriesDataMember = "Series"
        Me.chartEnquiry.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.chartEnquiry.SeriesTemplate.ArgumentDataMember = "Arguments"
        Me.chartEnquiry.SeriesTemplate.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
        Me.chartEnquiry.SeriesTemplate.SeriesDataMember = "Series"
        Me.chartEnquiry.SeriesTemplate.ValueDataMembersSerializable = "Values"
        Me.chartEnquiry.SeriesTemplate.View = SideBySideStackedBarSeriesView1
        Me.chartEnquiry.Size = New System.Drawing.Size(555, 424)
        Me.chartEnquiry.TabIndex = 103
        '
        'PivotGCResult
        '
        Me.PivotGCResult.Dock = System.Windows.Forms.DockStyle.Left
        Me.PivotGCResult.Location = New System.Drawing.Point(2, 2)
        Me.PivotGCResult.Name = "PivotGCResult"
        Me.PivotGCResult.OptionsCustomization.AllowEdit = False
        Me.PivotGCResult.OptionsDataField.RowHeaderWidth = 86
        Me.PivotGCResult.OptionsView.RowTreeOffset = 18
        Me.PivotGCResult.OptionsView.RowTreeWidth = 86
        Me.PivotGCResult.Size = New System.Drawing.Size(453, 493)
        Me.PivotGCResult.TabIndex = 101
        '
        'pChartOption
        '
        Me.pChartOption.Controls.Add(Me.btnDetach)
        Me.pChartOption.Controls.Add(Me.btnChartType)
        Me.pChartOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.pChartOption.Location = New System.Drawing.Point(2, 23)
        Me.pChartOption.Name = "pChartOption"
        Me.pChartOption.Size = New System.Drawing.Size(555, 44)
        Me.pChartOption.TabIndex = 0
        '
        'btnDetach
        '
        Me.btnDetach.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDetach.ImageOptions.Image = CType(resources.GetObject("btnDetach.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetach.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDetach.Location = New System.Drawing.Point(475, 2)
        Me.btnDetach.Name = "btnDetach"
        Me.btnDetach.Size = New System.Drawing.Size(39, 40)
        Me.btnDetach.TabIndex = 16
        '
        'btnChartType
        '
        Me.btnChartType.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnChartType.ImageOptions.Image = CType(resources.GetObject("btnChartType.ImageOptions.Image"), System.Drawing.Image)
        Me.btnChartType.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnChartType.Location = New System.Drawing.Point(514, 2)
        Me.btnChartType.Name = "btnChartType"
        Me.btnChartType.Size = New System.Drawing.Size(39, 40)
        Me.btnChartType.TabIndex = 17
        '
        'tempGrid
        '
        Me.tempGrid.Location = New System.Drawing.Point(5, 356)
        Me.tempGrid.MainView = Me.GridView1
        Me.tempGrid.Name = "tempGrid"
        Me.tempGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.DateEdit1, Me.RepositoryItemComboBox1})
        Me.tempGrid.Size = New System.Drawing.Size(133, 138)
        Me.tempGrid.TabIndex = 105
        Me.tempGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.tempGrid.Visible = False
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.tempGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 686
        Me.GridView1.OptionsFilter.UseNewCustomFilterDialog = True
        '
        'DateEdit1
        '
        Me.DateEdit1.AutoHeight = False
        Me.DateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Mask.EditMask = "d-MMM-yyyy"
        Me.DateEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.DateEdit1.Name = "DateEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"1", "0"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'PrintingSystemTray
        '
        Me.PrintingSystemTray.Links.AddRange(New Object() {Me.PrintableComponentLink1, Me.PrintableComponentLink2})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.PivotGCResult
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A3
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystemTray
        '
        'PrintableComponentLink2
        '
        Me.PrintableComponentLink2.Component = Me.chartEnquiry
        Me.PrintableComponentLink2.Landscape = True
        Me.PrintableComponentLink2.PrintingSystemBase = Me.PrintingSystemTray
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpData)
        Me.PanelControl1.Controls.Add(Me.grpParameter)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(256, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1024, 550)
        Me.PanelControl1.TabIndex = 106
        '
        'grpData
        '
        Me.grpData.Controls.Add(Me.PanelControl2)
        Me.grpData.Controls.Add(Me.pDataInfo)
        Me.grpData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpData.Location = New System.Drawing.Point(2, 2)
        Me.grpData.Name = "grpData"
        Me.grpData.Size = New System.Drawing.Size(1020, 546)
        Me.grpData.TabIndex = 107
        Me.grpData.Text = "grpData"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.gridResult)
        Me.PanelControl2.Controls.Add(Me.Splitter1)
        Me.PanelControl2.Controls.Add(Me.grpChart)
        Me.PanelControl2.Controls.Add(Me.tempGrid)
        Me.PanelControl2.Controls.Add(Me.PivotGCResult)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 47)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1016, 497)
        Me.PanelControl2.TabIndex = 1
        '
        'gridResult
        '
        Me.gridResult.Location = New System.Drawing.Point(3, 3)
        Me.gridResult.MainView = Me.GCGridView
        Me.gridResult.Name = "gridResult"
        Me.gridResult.Size = New System.Drawing.Size(452, 495)
        Me.gridResult.TabIndex = 106
        Me.gridResult.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GCGridView})
        Me.gridResult.Visible = False
        '
        'GCGridView
        '
        Me.GCGridView.Appearance.Row.Options.UseTextOptions = True
        Me.GCGridView.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.GCGridView.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GCGridView.GridControl = Me.gridResult
        Me.GCGridView.Name = "GCGridView"
        Me.GCGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GCGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GCGridView.OptionsBehavior.Editable = False
        Me.GCGridView.OptionsBehavior.[ReadOnly] = True
        Me.GCGridView.OptionsEditForm.PopupEditFormWidth = 686
        Me.GCGridView.OptionsView.ColumnAutoWidth = False
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(455, 2)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 493)
        Me.Splitter1.TabIndex = 105
        Me.Splitter1.TabStop = False
        '
        'pDataInfo
        '
        Me.pDataInfo.Controls.Add(Me.MemoEditTemp)
        Me.pDataInfo.Controls.Add(Me.chkPaging)
        Me.pDataInfo.Controls.Add(Me.lblPagingDisplay)
        Me.pDataInfo.Controls.Add(Me.SpinEditPage)
        Me.pDataInfo.Controls.Add(Me.lblPagingPage)
        Me.pDataInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pDataInfo.Location = New System.Drawing.Point(2, 23)
        Me.pDataInfo.Name = "pDataInfo"
        Me.pDataInfo.Size = New System.Drawing.Size(1016, 24)
        Me.pDataInfo.TabIndex = 0
        '
        'MemoEditTemp
        '
        Me.MemoEditTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MemoEditTemp.EditValue = ""
        Me.MemoEditTemp.Location = New System.Drawing.Point(2, 2)
        Me.MemoEditTemp.Name = "MemoEditTemp"
        Me.MemoEditTemp.Properties.Appearance.Options.UseTextOptions = True
        Me.MemoEditTemp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.MemoEditTemp.Properties.ReadOnly = True
        Me.MemoEditTemp.Size = New System.Drawing.Size(802, 20)
        Me.MemoEditTemp.TabIndex = 21
        '
        'chkPaging
        '
        Me.chkPaging.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkPaging.EditValue = True
        Me.chkPaging.Location = New System.Drawing.Point(804, 2)
        Me.chkPaging.Name = "chkPaging"
        Me.chkPaging.Properties.Caption = ""
        Me.chkPaging.Size = New System.Drawing.Size(23, 20)
        Me.chkPaging.TabIndex = 26
        '
        'lblPagingDisplay
        '
        Me.lblPagingDisplay.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPagingDisplay.Location = New System.Drawing.Point(827, 2)
        Me.lblPagingDisplay.Name = "lblPagingDisplay"
        Me.lblPagingDisplay.Size = New System.Drawing.Size(84, 20)
        Me.lblPagingDisplay.TabIndex = 25
        Me.lblPagingDisplay.Text = "Displaying Page"
        Me.lblPagingDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SpinEditPage
        '
        Me.SpinEditPage.Dock = System.Windows.Forms.DockStyle.Right
        Me.SpinEditPage.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditPage.Enabled = False
        Me.SpinEditPage.Location = New System.Drawing.Point(911, 2)
        Me.SpinEditPage.Name = "SpinEditPage"
        Me.SpinEditPage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SpinEditPage.Properties.Mask.EditMask = "\d*.\d?"
        Me.SpinEditPage.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SpinEditPage.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEditPage.Properties.MaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.SpinEditPage.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditPage.Size = New System.Drawing.Size(50, 20)
        Me.SpinEditPage.TabIndex = 22
        '
        'lblPagingPage
        '
        Me.lblPagingPage.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPagingPage.Location = New System.Drawing.Point(961, 2)
        Me.lblPagingPage.Name = "lblPagingPage"
        Me.lblPagingPage.Size = New System.Drawing.Size(53, 20)
        Me.lblPagingPage.TabIndex = 24
        Me.lblPagingPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpParameter
        '
        Me.grpParameter.Controls.Add(Me.grdParam)
        Me.grpParameter.Controls.Add(Me.Panel1)
        Me.grpParameter.Location = New System.Drawing.Point(47, 241)
        Me.grpParameter.Name = "grpParameter"
        Me.grpParameter.Size = New System.Drawing.Size(466, 282)
        Me.grpParameter.TabIndex = 109
        Me.grpParameter.Text = "grpParameter"
        '
        'grdParam
        '
        Me.grdParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdParam.Location = New System.Drawing.Point(2, 60)
        Me.grdParam.MainView = Me.grdParamView
        Me.grdParam.Name = "grdParam"
        Me.grdParam.Size = New System.Drawing.Size(462, 220)
        Me.grdParam.TabIndex = 108
        Me.grdParam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdParamView})
        '
        'grdParamView
        '
        Me.grdParamView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clmnParameter, Me.DataType, Me.clmnValue})
        Me.grdParamView.GridControl = Me.grdParam
        Me.grdParamView.Name = "grdParamView"
        Me.grdParamView.OptionsCustomization.AllowGroup = False
        Me.grdParamView.OptionsEditForm.PopupEditFormWidth = 686
        Me.grdParamView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grdParamView.OptionsView.ShowGroupPanel = False
        '
        'clmnParameter
        '
        Me.clmnParameter.Caption = "Parameter"
        Me.clmnParameter.FieldName = "PARAMETER_NAME"
        Me.clmnParameter.Name = "clmnParameter"
        Me.clmnParameter.OptionsColumn.AllowEdit = False
        Me.clmnParameter.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnParameter.OptionsColumn.AllowIncrementalSearch = False
        Me.clmnParameter.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnParameter.OptionsColumn.AllowMove = False
        Me.clmnParameter.OptionsColumn.AllowShowHide = False
        Me.clmnParameter.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnParameter.OptionsColumn.[ReadOnly] = True
        Me.clmnParameter.OptionsFilter.AllowAutoFilter = False
        Me.clmnParameter.OptionsFilter.AllowFilter = False
        Me.clmnParameter.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnParameter.Visible = True
        Me.clmnParameter.VisibleIndex = 0
        Me.clmnParameter.Width = 80
        '
        'DataType
        '
        Me.DataType.Caption = "Data Type"
        Me.DataType.FieldName = "DATA_TYPE"
        Me.DataType.Name = "DataType"
        Me.DataType.OptionsColumn.AllowEdit = False
        Me.DataType.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataType.OptionsColumn.AllowIncrementalSearch = False
        Me.DataType.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataType.OptionsColumn.AllowMove = False
        Me.DataType.OptionsColumn.AllowShowHide = False
        Me.DataType.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataType.OptionsColumn.[ReadOnly] = True
        Me.DataType.OptionsFilter.AllowAutoFilter = False
        Me.DataType.OptionsFilter.AllowFilter = False
        Me.DataType.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataType.Visible = True
        Me.DataType.VisibleIndex = 1
        '
        'clmnValue
        '
        Me.clmnValue.Caption = "Value"
        Me.clmnValue.FieldName = "value"
        Me.clmnValue.Name = "clmnValue"
        Me.clmnValue.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnValue.OptionsColumn.AllowIncrementalSearch = False
        Me.clmnValue.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnValue.OptionsColumn.AllowMove = False
        Me.clmnValue.OptionsColumn.AllowShowHide = False
        Me.clmnValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnValue.OptionsFilter.AllowAutoFilter = False
        Me.clmnValue.OptionsFilter.AllowFilter = False
        Me.clmnValue.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[False]
        Me.clmnValue.Visible = True
        Me.clmnValue.VisibleIndex = 2
        Me.clmnValue.Width = 180
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picOkParameterBtn)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(462, 37)
        Me.Panel1.TabIndex = 110
        '
        'picOkParameterBtn
        '
        Me.picOkParameterBtn.Dock = System.Windows.Forms.DockStyle.Left
        Me.picOkParameterBtn.EditValue = My.Resources.Resources.Fendaren_Approve
        Me.picOkParameterBtn.Location = New System.Drawing.Point(0, 0)
        Me.picOkParameterBtn.Name = "picOkParameterBtn"
        Me.picOkParameterBtn.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picOkParameterBtn.Properties.Appearance.Options.UseBackColor = True
        Me.picOkParameterBtn.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picOkParameterBtn.Size = New System.Drawing.Size(39, 37)
        Me.picOkParameterBtn.TabIndex = 12
        '
        'UcRPEnquiry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.grpPrint)
        Me.Controls.Add(Me.grpTemplate)
        Me.Controls.Add(Me.pBody)
        Me.Name = "UcRPEnquiry"
        Me.Size = New System.Drawing.Size(1280, 550)
        CType(Me.grpQueryText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpQueryText.ResumeLayout(False)
        CType(Me.MmeQuery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFitler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFitler.ResumeLayout(False)
        Me.pFitler.PerformLayout()
        CType(Me.picEditFilterOK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEditFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPrint.ResumeLayout(False)
        Me.panelPrint.ResumeLayout(False)
        Me.panelPrint.PerformLayout()
        CType(Me.txtMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTemplateID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTable.ResumeLayout(False)
        Me.grpTable.PerformLayout()
        CType(Me.CmbItem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSelectType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBody.ResumeLayout(False)
        CType(Me.grpField, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpField.ResumeLayout(False)
        Me.grpField.PerformLayout()
        CType(Me.gcField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpChart.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideStackedBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGCResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pChartOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pChartOption.ResumeLayout(False)
        CType(Me.tempGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystemTray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpData.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDataInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDataInfo.ResumeLayout(False)
        CType(Me.MemoEditTemp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPaging.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpParameter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpParameter.ResumeLayout(False)
        CType(Me.grdParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdParamView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picOkParameterBtn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
