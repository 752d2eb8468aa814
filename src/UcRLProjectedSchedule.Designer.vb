<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRLProjectedSchedule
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
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel1 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView1 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel2 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView2 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim StackedBarSeriesLabel3 As DevExpress.XtraCharts.StackedBarSeriesLabel = New DevExpress.XtraCharts.StackedBarSeriesLabel()
        Dim StackedBarSeriesView3 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim StackedBarSeriesView4 As DevExpress.XtraCharts.StackedBarSeriesView = New DevExpress.XtraCharts.StackedBarSeriesView()
        Dim ChartTitle3 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.PanelInfo = New DevExpress.XtraEditors.PanelControl()
        Me.grpLoanAccInfo = New DevExpress.XtraEditors.GroupControl()
        Me.xtcLoanInfo = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblBorrowerCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorrowerCodeInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntCmpdFreqInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntCmpdFreq = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.lblPymtFreqInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblMatDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblPymtStructureInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmortPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmortPeriodInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblPymtStructure = New DevExpress.XtraEditors.LabelControl()
        Me.lblMatDateInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblPymtFreq = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntRateInfo = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAmountInfo = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnProject = New DevExpress.XtraEditors.SimpleButton()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblLoanAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.xtcProjSchedule = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpSchedule = New DevExpress.XtraTab.XtraTabPage()
        Me.grpProjSchedule = New DevExpress.XtraEditors.GroupControl()
        Me.gcProjSchedule = New DevExpress.XtraGrid.GridControl()
        Me.gvProjSchedule = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNPD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOpenBal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccruedInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrincipalPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIntPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExpensePaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPenaltyIntPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccIntCapitalise = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEndBal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNPDYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccYrEndBal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.xtpGraph = New DevExpress.XtraTab.XtraTabPage()
        Me.chartProjSchedule = New DevExpress.XtraCharts.ChartControl()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.grpLoanAccInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLoanAccInfo.SuspendLayout()
        Me.xtcLoanInfo.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcProjSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcProjSchedule.SuspendLayout()
        Me.xtpSchedule.SuspendLayout()
        CType(Me.grpProjSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProjSchedule.SuspendLayout()
        CType(Me.gcProjSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvProjSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpGraph.SuspendLayout()
        CType(Me.chartProjSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(StackedBarSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInfo
        '
        Me.PanelInfo.Controls.Add(Me.grpLoanAccInfo)
        Me.PanelInfo.Controls.Add(Me.PanelControl2)
        Me.PanelInfo.Controls.Add(Me.grpFilter)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(236, 452)
        Me.PanelInfo.TabIndex = 192
        '
        'grpLoanAccInfo
        '
        Me.grpLoanAccInfo.Controls.Add(Me.xtcLoanInfo)
        Me.grpLoanAccInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLoanAccInfo.Location = New System.Drawing.Point(2, 170)
        Me.grpLoanAccInfo.LookAndFeel.SkinName = "Office 2010 Silver"
        Me.grpLoanAccInfo.Name = "grpLoanAccInfo"
        Me.grpLoanAccInfo.Size = New System.Drawing.Size(232, 280)
        Me.grpLoanAccInfo.TabIndex = 189
        Me.grpLoanAccInfo.Text = "grpLoanAccInfo"
        '
        'xtcLoanInfo
        '
        Me.xtcLoanInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.xtcLoanInfo.Appearance.Options.UseBackColor = True
        Me.xtcLoanInfo.Controls.Add(Me.lblBorrowerCode)
        Me.xtcLoanInfo.Controls.Add(Me.lblBorrowerCodeInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblIntCmpdFreqInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblIntCmpdFreq)
        Me.xtcLoanInfo.Controls.Add(Me.lblAmount)
        Me.xtcLoanInfo.Controls.Add(Me.lblPymtFreqInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblMatDate)
        Me.xtcLoanInfo.Controls.Add(Me.lblPymtStructureInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblAmortPeriod)
        Me.xtcLoanInfo.Controls.Add(Me.lblAmortPeriodInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblPymtStructure)
        Me.xtcLoanInfo.Controls.Add(Me.lblMatDateInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblPymtFreq)
        Me.xtcLoanInfo.Controls.Add(Me.lblIntRateInfo)
        Me.xtcLoanInfo.Controls.Add(Me.lblIntRate)
        Me.xtcLoanInfo.Controls.Add(Me.lblAmountInfo)
        Me.xtcLoanInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcLoanInfo.Location = New System.Drawing.Point(2, 21)
        Me.xtcLoanInfo.Name = "xtcLoanInfo"
        Me.xtcLoanInfo.Size = New System.Drawing.Size(228, 257)
        Me.xtcLoanInfo.TabIndex = 14
        '
        'lblBorrowerCode
        '
        Me.lblBorrowerCode.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBorrowerCode.Location = New System.Drawing.Point(13, 16)
        Me.lblBorrowerCode.Name = "lblBorrowerCode"
        Me.lblBorrowerCode.Size = New System.Drawing.Size(93, 13)
        Me.lblBorrowerCode.TabIndex = 16
        Me.lblBorrowerCode.Text = "lblBorrowerCode"
        '
        'lblBorrowerCodeInfo
        '
        Me.lblBorrowerCodeInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblBorrowerCodeInfo.Location = New System.Drawing.Point(13, 35)
        Me.lblBorrowerCodeInfo.Name = "lblBorrowerCodeInfo"
        Me.lblBorrowerCodeInfo.Size = New System.Drawing.Size(99, 13)
        Me.lblBorrowerCodeInfo.TabIndex = 17
        Me.lblBorrowerCodeInfo.Text = "lblBorrowerCodeInfo"
        '
        'lblIntCmpdFreqInfo
        '
        Me.lblIntCmpdFreqInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblIntCmpdFreqInfo.Location = New System.Drawing.Point(13, 150)
        Me.lblIntCmpdFreqInfo.Name = "lblIntCmpdFreqInfo"
        Me.lblIntCmpdFreqInfo.Size = New System.Drawing.Size(93, 13)
        Me.lblIntCmpdFreqInfo.TabIndex = 15
        Me.lblIntCmpdFreqInfo.Text = "lblIntCmpdFreqInfo"
        '
        'lblIntCmpdFreq
        '
        Me.lblIntCmpdFreq.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblIntCmpdFreq.Location = New System.Drawing.Point(13, 131)
        Me.lblIntCmpdFreq.Name = "lblIntCmpdFreq"
        Me.lblIntCmpdFreq.Size = New System.Drawing.Size(87, 13)
        Me.lblIntCmpdFreq.TabIndex = 14
        Me.lblIntCmpdFreq.Text = "lblIntCmpdFreq"
        '
        'lblAmount
        '
        Me.lblAmount.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAmount.Location = New System.Drawing.Point(13, 55)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(58, 13)
        Me.lblAmount.TabIndex = 1
        Me.lblAmount.Text = "lblAmount"
        '
        'lblPymtFreqInfo
        '
        Me.lblPymtFreqInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPymtFreqInfo.Location = New System.Drawing.Point(13, 302)
        Me.lblPymtFreqInfo.Name = "lblPymtFreqInfo"
        Me.lblPymtFreqInfo.Size = New System.Drawing.Size(76, 13)
        Me.lblPymtFreqInfo.TabIndex = 13
        Me.lblPymtFreqInfo.Text = "lblPymtFreqInfo"
        '
        'lblMatDate
        '
        Me.lblMatDate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMatDate.Location = New System.Drawing.Point(13, 169)
        Me.lblMatDate.Name = "lblMatDate"
        Me.lblMatDate.Size = New System.Drawing.Size(62, 13)
        Me.lblMatDate.TabIndex = 3
        Me.lblMatDate.Text = "lblMatDate"
        '
        'lblPymtStructureInfo
        '
        Me.lblPymtStructureInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPymtStructureInfo.Location = New System.Drawing.Point(13, 264)
        Me.lblPymtStructureInfo.Name = "lblPymtStructureInfo"
        Me.lblPymtStructureInfo.Size = New System.Drawing.Size(99, 13)
        Me.lblPymtStructureInfo.TabIndex = 12
        Me.lblPymtStructureInfo.Text = "lblPymtStructureInfo"
        '
        'lblAmortPeriod
        '
        Me.lblAmortPeriod.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAmortPeriod.Location = New System.Drawing.Point(13, 207)
        Me.lblAmortPeriod.Name = "lblAmortPeriod"
        Me.lblAmortPeriod.Size = New System.Drawing.Size(85, 13)
        Me.lblAmortPeriod.TabIndex = 4
        Me.lblAmortPeriod.Text = "lblAmortPeriod"
        '
        'lblAmortPeriodInfo
        '
        Me.lblAmortPeriodInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblAmortPeriodInfo.Location = New System.Drawing.Point(13, 226)
        Me.lblAmortPeriodInfo.Name = "lblAmortPeriodInfo"
        Me.lblAmortPeriodInfo.Size = New System.Drawing.Size(89, 13)
        Me.lblAmortPeriodInfo.TabIndex = 11
        Me.lblAmortPeriodInfo.Text = "lblAmortPeriodInfo"
        '
        'lblPymtStructure
        '
        Me.lblPymtStructure.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPymtStructure.Location = New System.Drawing.Point(13, 245)
        Me.lblPymtStructure.Name = "lblPymtStructure"
        Me.lblPymtStructure.Size = New System.Drawing.Size(97, 13)
        Me.lblPymtStructure.TabIndex = 5
        Me.lblPymtStructure.Text = "lblPymtStructure"
        '
        'lblMatDateInfo
        '
        Me.lblMatDateInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblMatDateInfo.Location = New System.Drawing.Point(13, 188)
        Me.lblMatDateInfo.Name = "lblMatDateInfo"
        Me.lblMatDateInfo.Size = New System.Drawing.Size(71, 13)
        Me.lblMatDateInfo.TabIndex = 10
        Me.lblMatDateInfo.Text = "lblMatDateInfo"
        '
        'lblPymtFreq
        '
        Me.lblPymtFreq.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblPymtFreq.Location = New System.Drawing.Point(13, 283)
        Me.lblPymtFreq.Name = "lblPymtFreq"
        Me.lblPymtFreq.Size = New System.Drawing.Size(68, 13)
        Me.lblPymtFreq.TabIndex = 6
        Me.lblPymtFreq.Text = "lblPymtFreq"
        '
        'lblIntRateInfo
        '
        Me.lblIntRateInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblIntRateInfo.Location = New System.Drawing.Point(13, 112)
        Me.lblIntRateInfo.Name = "lblIntRateInfo"
        Me.lblIntRateInfo.Size = New System.Drawing.Size(67, 13)
        Me.lblIntRateInfo.TabIndex = 9
        Me.lblIntRateInfo.Text = "lblIntRateInfo"
        '
        'lblIntRate
        '
        Me.lblIntRate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblIntRate.Location = New System.Drawing.Point(13, 93)
        Me.lblIntRate.Name = "lblIntRate"
        Me.lblIntRate.Size = New System.Drawing.Size(57, 13)
        Me.lblIntRate.TabIndex = 7
        Me.lblIntRate.Text = "lblIntRate"
        '
        'lblAmountInfo
        '
        Me.lblAmountInfo.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblAmountInfo.Location = New System.Drawing.Point(13, 74)
        Me.lblAmountInfo.Name = "lblAmountInfo"
        Me.lblAmountInfo.Size = New System.Drawing.Size(67, 13)
        Me.lblAmountInfo.TabIndex = 8
        Me.lblAmountInfo.Text = "lblAmountInfo"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnExport)
        Me.PanelControl2.Controls.Add(Me.btnClear)
        Me.PanelControl2.Controls.Add(Me.btnProject)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 113)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(232, 57)
        Me.PanelControl2.TabIndex = 191
        '
        'btnExport
        '
        Me.btnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExport.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(0, 2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(76, 53)
        Me.btnExport.TabIndex = 189
        Me.btnExport.Text = "btnExcel"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(76, 2)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(78, 53)
        Me.btnClear.TabIndex = 188
        Me.btnClear.Text = "btnClear"
        '
        'btnProject
        '
        Me.btnProject.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnProject.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnProject.Image = My.Resources.Resources.Fendaren_Search
        Me.btnProject.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnProject.Location = New System.Drawing.Point(154, 2)
        Me.btnProject.Name = "btnProject"
        Me.btnProject.Size = New System.Drawing.Size(76, 53)
        Me.btnProject.TabIndex = 187
        Me.btnProject.Text = "btnProject"
        '
        'grpFilter
        '
        Me.grpFilter.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grpFilter.Appearance.Options.UseBackColor = True
        Me.grpFilter.Controls.Add(Me.PanelControl1)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(2, 2)
        Me.grpFilter.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(232, 111)
        Me.grpFilter.TabIndex = 190
        Me.grpFilter.Text = "grpFilter"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblLoanAccCode)
        Me.PanelControl1.Controls.Add(Me.cmbLoanAccCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 21)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(228, 88)
        Me.PanelControl1.TabIndex = 1
        '
        'lblLoanAccCode
        '
        Me.lblLoanAccCode.Location = New System.Drawing.Point(23, 21)
        Me.lblLoanAccCode.Name = "lblLoanAccCode"
        Me.lblLoanAccCode.Size = New System.Drawing.Size(75, 13)
        Me.lblLoanAccCode.TabIndex = 0
        Me.lblLoanAccCode.Text = "lblLoanAccCode"
        '
        'cmbLoanAccCode
        '
        Me.cmbLoanAccCode.Location = New System.Drawing.Point(23, 40)
        Me.cmbLoanAccCode.Name = "cmbLoanAccCode"
        Me.cmbLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLoanAccCode.Properties.DropDownRows = 8
        Me.cmbLoanAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLoanAccCode.Properties.HotTrackItems = False
        Me.cmbLoanAccCode.Properties.NullText = ""
        Me.cmbLoanAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLoanAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbLoanAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLoanAccCode.Size = New System.Drawing.Size(120, 20)
        Me.cmbLoanAccCode.TabIndex = 6
        '
        'xtcProjSchedule
        '
        Me.xtcProjSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcProjSchedule.Location = New System.Drawing.Point(236, 0)
        Me.xtcProjSchedule.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.xtcProjSchedule.LookAndFeel.UseDefaultLookAndFeel = False
        Me.xtcProjSchedule.Name = "xtcProjSchedule"
        Me.xtcProjSchedule.SelectedTabPage = Me.xtpSchedule
        Me.xtcProjSchedule.Size = New System.Drawing.Size(572, 452)
        Me.xtcProjSchedule.TabIndex = 193
        Me.xtcProjSchedule.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpSchedule, Me.xtpGraph})
        '
        'xtpSchedule
        '
        Me.xtpSchedule.Controls.Add(Me.grpProjSchedule)
        Me.xtpSchedule.Name = "xtpSchedule"
        Me.xtpSchedule.Size = New System.Drawing.Size(566, 424)
        Me.xtpSchedule.Text = "xtpSchedule"
        '
        'grpProjSchedule
        '
        Me.grpProjSchedule.Controls.Add(Me.gcProjSchedule)
        Me.grpProjSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpProjSchedule.Location = New System.Drawing.Point(0, 0)
        Me.grpProjSchedule.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.grpProjSchedule.Name = "grpProjSchedule"
        Me.grpProjSchedule.Size = New System.Drawing.Size(566, 424)
        Me.grpProjSchedule.TabIndex = 0
        Me.grpProjSchedule.Text = "grpProjSchedule"
        '
        'gcProjSchedule
        '
        Me.gcProjSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcProjSchedule.Location = New System.Drawing.Point(2, 21)
        Me.gcProjSchedule.LookAndFeel.SkinName = "Office 2010 Black"
        Me.gcProjSchedule.MainView = Me.gvProjSchedule
        Me.gcProjSchedule.Name = "gcProjSchedule"
        Me.gcProjSchedule.Size = New System.Drawing.Size(562, 401)
        Me.gcProjSchedule.TabIndex = 0
        Me.gcProjSchedule.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvProjSchedule})
        '
        'gvProjSchedule
        '
        Me.gvProjSchedule.Appearance.EvenRow.BackColor = System.Drawing.Color.PaleGreen
        Me.gvProjSchedule.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvProjSchedule.Appearance.GroupButton.BackColor = System.Drawing.Color.White
        Me.gvProjSchedule.Appearance.GroupButton.ForeColor = System.Drawing.Color.White
        Me.gvProjSchedule.Appearance.GroupButton.Options.UseBackColor = True
        Me.gvProjSchedule.Appearance.GroupButton.Options.UseForeColor = True
        Me.gvProjSchedule.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gvProjSchedule.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvProjSchedule.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.gvProjSchedule.Appearance.GroupRow.Options.UseBackColor = True
        Me.gvProjSchedule.Appearance.GroupRow.Options.UseFont = True
        Me.gvProjSchedule.Appearance.GroupRow.Options.UseForeColor = True
        Me.gvProjSchedule.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccNo, Me.gccNPD, Me.gccOpenBal, Me.gccAccruedInt, Me.gccPrincipalPaid, Me.gccIntPaid, Me.gccExpensePaid, Me.gccPenaltyIntPaid, Me.gccIntCapitalise, Me.gccEndBal, Me.gccNPDYear, Me.gccYrEndBal})
        Me.gvProjSchedule.GridControl = Me.gcProjSchedule
        Me.gvProjSchedule.GroupCount = 1
        Me.gvProjSchedule.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IntPaid", Me.gccIntPaid, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PrincipalPaid", Me.gccPrincipalPaid, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", Me.gccAccruedInt, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ExpensePaid", Me.gccExpensePaid, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PenaltyIntPaid", Me.gccPenaltyIntPaid, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "IntCapitalise", Me.gccIntCapitalise, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RowNo", Me.gccNo, "Total:")})
        Me.gvProjSchedule.Name = "gvProjSchedule"
        Me.gvProjSchedule.OptionsBehavior.Editable = False
        Me.gvProjSchedule.OptionsBehavior.ReadOnly = True
        Me.gvProjSchedule.OptionsPrint.EnableAppearanceEvenRow = True
        Me.gvProjSchedule.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvProjSchedule.OptionsView.ColumnAutoWidth = False
        Me.gvProjSchedule.OptionsView.EnableAppearanceEvenRow = True
        Me.gvProjSchedule.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccNPDYear, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccNo
        '
        Me.gccNo.AppearanceCell.Options.UseTextOptions = True
        Me.gccNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccNo.AppearanceHeader.Options.UseTextOptions = True
        Me.gccNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccNo.Caption = "gccNo"
        Me.gccNo.FieldName = "RowNo"
        Me.gccNo.Name = "gccNo"
        Me.gccNo.Visible = True
        Me.gccNo.VisibleIndex = 0
        '
        'gccNPD
        '
        Me.gccNPD.AppearanceCell.Options.UseTextOptions = True
        Me.gccNPD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccNPD.AppearanceHeader.Options.UseTextOptions = True
        Me.gccNPD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccNPD.Caption = "gccNPD"
        Me.gccNPD.FieldName = "NPD"
        Me.gccNPD.Name = "gccNPD"
        Me.gccNPD.Visible = True
        Me.gccNPD.VisibleIndex = 1
        '
        'gccOpenBal
        '
        Me.gccOpenBal.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOpenBal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccOpenBal.Caption = "gccOpenBal"
        Me.gccOpenBal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOpenBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOpenBal.FieldName = "OpenBal"
        Me.gccOpenBal.Name = "gccOpenBal"
        Me.gccOpenBal.Visible = True
        Me.gccOpenBal.VisibleIndex = 2
        '
        'gccAccruedInt
        '
        Me.gccAccruedInt.AppearanceHeader.Options.UseTextOptions = True
        Me.gccAccruedInt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccAccruedInt.Caption = "gccAccruedInt"
        Me.gccAccruedInt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAccruedInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccruedInt.FieldName = "AccruedInt"
        Me.gccAccruedInt.Name = "gccAccruedInt"
        Me.gccAccruedInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AccruedInt", "{0:n2}")})
        Me.gccAccruedInt.Visible = True
        Me.gccAccruedInt.VisibleIndex = 3
        '
        'gccPrincipalPaid
        '
        Me.gccPrincipalPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.gccPrincipalPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccPrincipalPaid.Caption = "gccPrincipalPaid"
        Me.gccPrincipalPaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPrincipalPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrincipalPaid.FieldName = "PrincipalPaid"
        Me.gccPrincipalPaid.Name = "gccPrincipalPaid"
        Me.gccPrincipalPaid.Visible = True
        Me.gccPrincipalPaid.VisibleIndex = 4
        '
        'gccIntPaid
        '
        Me.gccIntPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.gccIntPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccIntPaid.Caption = "gccIntPaid"
        Me.gccIntPaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccIntPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntPaid.FieldName = "IntPaid"
        Me.gccIntPaid.Name = "gccIntPaid"
        Me.gccIntPaid.Visible = True
        Me.gccIntPaid.VisibleIndex = 5
        '
        'gccExpensePaid
        '
        Me.gccExpensePaid.AppearanceHeader.Options.UseTextOptions = True
        Me.gccExpensePaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccExpensePaid.Caption = "gccExpensePaid"
        Me.gccExpensePaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccExpensePaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccExpensePaid.FieldName = "ExpensePaid"
        Me.gccExpensePaid.Name = "gccExpensePaid"
        Me.gccExpensePaid.Visible = True
        Me.gccExpensePaid.VisibleIndex = 6
        '
        'gccPenaltyIntPaid
        '
        Me.gccPenaltyIntPaid.AppearanceHeader.Options.UseTextOptions = True
        Me.gccPenaltyIntPaid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccPenaltyIntPaid.Caption = "gccPenaltyIntPaid"
        Me.gccPenaltyIntPaid.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccPenaltyIntPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPenaltyIntPaid.FieldName = "PenaltyIntPaid"
        Me.gccPenaltyIntPaid.Name = "gccPenaltyIntPaid"
        Me.gccPenaltyIntPaid.Visible = True
        Me.gccPenaltyIntPaid.VisibleIndex = 7
        '
        'gccIntCapitalise
        '
        Me.gccIntCapitalise.AppearanceHeader.Options.UseTextOptions = True
        Me.gccIntCapitalise.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccIntCapitalise.Caption = "gccIntCapitalise"
        Me.gccIntCapitalise.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccIntCapitalise.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccIntCapitalise.FieldName = "IntCapitalise"
        Me.gccIntCapitalise.Name = "gccIntCapitalise"
        Me.gccIntCapitalise.Visible = True
        Me.gccIntCapitalise.VisibleIndex = 8
        '
        'gccEndBal
        '
        Me.gccEndBal.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEndBal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEndBal.Caption = "gccEndBal"
        Me.gccEndBal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEndBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEndBal.FieldName = "EndBal"
        Me.gccEndBal.Name = "gccEndBal"
        Me.gccEndBal.Visible = True
        Me.gccEndBal.VisibleIndex = 9
        '
        'gccNPDYear
        '
        Me.gccNPDYear.AppearanceHeader.Options.UseTextOptions = True
        Me.gccNPDYear.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccNPDYear.Caption = "gccNPDYear"
        Me.gccNPDYear.FieldName = "NPDYear"
        Me.gccNPDYear.Name = "gccNPDYear"
        Me.gccNPDYear.Visible = True
        Me.gccNPDYear.VisibleIndex = 10
        '
        'gccYrEndBal
        '
        Me.gccYrEndBal.Caption = "gccYrEndBal"
        Me.gccYrEndBal.FieldName = "YrEndBal"
        Me.gccYrEndBal.Name = "gccYrEndBal"
        '
        'xtpGraph
        '
        Me.xtpGraph.Controls.Add(Me.chartProjSchedule)
        Me.xtpGraph.Name = "xtpGraph"
        Me.xtpGraph.Size = New System.Drawing.Size(566, 424)
        Me.xtpGraph.Text = "xtpGraph"
        '
        'chartProjSchedule
        '
        Me.chartProjSchedule.AppearanceNameSerializable = "In A Fog"
        XyDiagram2.AxisX.Title.Font = New System.Drawing.Font("Tahoma", 9.0!)
        XyDiagram2.AxisX.Title.Text = "Year"
        XyDiagram2.AxisX.Title.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Title.Font = New System.Drawing.Font("Tahoma", 9.0!)
        XyDiagram2.AxisY.Title.Text = "Amount"
        XyDiagram2.AxisY.Title.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram2.DefaultPane.EnableAxisYScrolling = DevExpress.Utils.DefaultBoolean.[False]
        XyDiagram2.DefaultPane.EnableAxisYZooming = DevExpress.Utils.DefaultBoolean.[False]
        Me.chartProjSchedule.Diagram = XyDiagram2
        Me.chartProjSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chartProjSchedule.Location = New System.Drawing.Point(0, 0)
        Me.chartProjSchedule.Name = "chartProjSchedule"
        StackedBarSeriesLabel1.TextPattern = "{V:N2}"
        Series1.Label = StackedBarSeriesLabel1
        Series1.Name = "End Balance"
        Series1.View = StackedBarSeriesView1
        StackedBarSeriesLabel2.TextPattern = "{V:N2}"
        Series2.Label = StackedBarSeriesLabel2
        Series2.Name = "Principal Paid"
        Series2.View = StackedBarSeriesView2
        StackedBarSeriesLabel3.TextPattern = "{V:N2}"
        Series3.Label = StackedBarSeriesLabel3
        Series3.Name = "Interest Paid"
        Series3.View = StackedBarSeriesView3
        Me.chartProjSchedule.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3}
        Me.chartProjSchedule.SeriesTemplate.View = StackedBarSeriesView4
        Me.chartProjSchedule.Size = New System.Drawing.Size(566, 424)
        Me.chartProjSchedule.TabIndex = 0
        ChartTitle3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        ChartTitle3.Text = "Projected Schedule"
        Me.chartProjSchedule.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle3})
        '
        'UcRLProjectedSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xtcProjSchedule)
        Me.Controls.Add(Me.PanelInfo)
        Me.Name = "UcRLProjectedSchedule"
        Me.Size = New System.Drawing.Size(808, 452)
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        CType(Me.grpLoanAccInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLoanAccInfo.ResumeLayout(False)
        Me.xtcLoanInfo.ResumeLayout(False)
        Me.xtcLoanInfo.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcProjSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcProjSchedule.ResumeLayout(False)
        Me.xtpSchedule.ResumeLayout(False)
        CType(Me.grpProjSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProjSchedule.ResumeLayout(False)
        CType(Me.gcProjSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvProjSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpGraph.ResumeLayout(False)
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(StackedBarSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chartProjSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpLoanAccInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents xtcLoanInfo As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblBorrowerCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBorrowerCodeInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntCmpdFreqInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntCmpdFreq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPymtFreqInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMatDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPymtStructureInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmortPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmortPeriodInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPymtStructure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMatDateInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPymtFreq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntRateInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAmountInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnProject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLoanAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLoanAccCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents xtcProjSchedule As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpSchedule As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpProjSchedule As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcProjSchedule As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvProjSchedule As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNPD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOpenBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccruedInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrincipalPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIntPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExpensePaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPenaltyIntPaid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccIntCapitalise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEndBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNPDYear As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccYrEndBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xtpGraph As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents chartProjSchedule As DevExpress.XtraCharts.ChartControl
End Class
